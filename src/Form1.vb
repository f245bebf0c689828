Imports System.Speech.Synthesis
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CenozoicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MesozoicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ' RULES FOR THE USE OF MISC VARIABLES:
    ' When possible use the variable CurrentBugIndex for ALL purposes such as
    '   retrieving bug name, abbrev, index, color, count, accessory attributes etc.
    '   from DataGridMastDict, DataGridMiniDict, or DataGridCurrentSamp.
    '   ONLY SHOULD CurrentBugIndex be user-defined and NOT simply an
    '   extract from one of the three tables listed above

    ' HOUSEKEEPING VARIABLES AND SUBS
    '   ReDim DataGridMiniDict()            <- for DataGridMiniDict
    '   ReDim CurrentSamp()                 <- for DataGridCurrentSamp
    '   Function BugSearch(ByVal ForamCode As String) As Integer
    '   Function AddNewBugType() As Integer
    Private MinuteCount As Single
    ''' <summary>
    ''' Integer fields on this form start at 0 and Boolean fields start at False. Each Form1
    ''' instance keeps its own copy of all of these.
    ''' </summary>
    Private SecondCount As Integer
    Private Dummy As String
    ''' <summary>
    ''' The default value 0 is also the index of the first row in a DataGridView. Before
    ''' CurrentBugIndex is set it cannot be told apart from a real selection of row 0. Code that
    ''' needs "nothing selected" has to track that separately or assign a value first.
    ''' </summary>
    Private CurrentBugIndex As Integer
    ''' <summary>
    ''' Starts at 0, the same as CurrentMiniDictY, which is also a valid cell coordinate. Code that
    ''' reads them before the first assignment will see the top-left cell.
    ''' </summary>
    Private CurrentMiniDictX As Integer
    Private CurrentMiniDictY As Integer
    ''' <summary>
    ''' False until set. A new form instance therefore behaves as if there were no pre-existing
    ''' sample to save.
    ''' </summary>
    Private SavePreExistingSample As Boolean
    Private AutoExpand As Boolean
    ''' <summary>
    ''' False at start, so nothing counts as changed until code sets this flag. Any path that edits
    ''' DataGridMastDict without setting it will look unchanged to code that checks the flag.
    ''' </summary>
    Private MasterDictHasChanged As Boolean
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. VB's = "" comparison treats
    ''' Nothing as empty, but calling a member such as Length or Trim on it before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Private CBO_Samp As String
    ''' <summary>
    ''' Long is 64-bit here. Assigning it to an Integer, or passing it to an Integer parameter,
    ''' overflows once the value exceeds Integer.MaxValue.
    ''' </summary>
    Private CurPosition As Long
    ''' <summary>
    ''' Item1 to Item10 are the abundance category items of the mini dictionary's context menu.
    ''' </summary>
    Private Item1 As New System.Windows.Forms.ToolStripMenuItem
    Private Item2 As New System.Windows.Forms.ToolStripMenuItem
    Private Item3 As New System.Windows.Forms.ToolStripMenuItem
    Private Item4 As New System.Windows.Forms.ToolStripMenuItem
    Private Item5 As New System.Windows.Forms.ToolStripMenuItem
    Private Item6 As New System.Windows.Forms.ToolStripMenuItem
    Private Item7 As New System.Windows.Forms.ToolStripMenuItem
    Private Item8 As New System.Windows.Forms.ToolStripMenuItem
    Private Item9 As New System.Windows.Forms.ToolStripMenuItem
    Private Item10 As New System.Windows.Forms.ToolStripMenuItem

End Class
