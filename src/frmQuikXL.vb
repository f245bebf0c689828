' Declares the controls and form-level state of a Windows Forms dialog: radio buttons inside group
' boxes, a text box with its label, a check box, a button and a tooltip. It also holds untyped
' Object fields, counters, string arrays and numeric values that persist between calls on the
' form. The constructor builds the controls through InitializeComponent, and Dispose releases the
' component container before base disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmQuikXL
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container whose contents are released in Dispose; it may stay Nothing, which Dispose checks
    ''' for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radABC As System.Windows.Forms.RadioButton
    Friend WithEvents rad1stUphole As System.Windows.Forms.RadioButton
    Friend WithEvents rad1stDownHole As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRestrictTypeIDtoDigits As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkColorGroups As System.Windows.Forms.CheckBox
    Friend WithEvents cmdTypeColors As System.Windows.Forms.Button
    Friend WithEvents radGroupByTypeID As System.Windows.Forms.RadioButton

    Private NumExtraCurves As Short
    Private TypeID As String
    Private CurrentCol As Short
    Private ExRow As Short
    Private ArenBenthCod, PlankCod, CalcBenthCod As String
    Private CustomTypeID1, CustomTypeID2, CustomTypeID3, CustomTypeID4, CustomTypeID5 As String

    ''' <summary>
    ''' These arrays have no bounds until ReDim, so they are Nothing before then.
    ''' </summary>
    Private SpecList() As String
    Private TypeIDlist() As String
    Private NumSpec As Integer
    Private FirstSpecCol As Short

    ''' <summary>
    ''' Declared as Object, so member calls on these fields bind late at run time.
    ''' </summary>
    Private X As Object
    Private objWorkBook, objSS, objSSRange As Object
	Private XL95 As Boolean
	Private XL97 As Boolean
    Private ITotAbund As Integer
	Private SpecCount As String
	Private I As Short
    Private objRectangle As Object
	Private LeftEdge As Double
	Private Yval As Double
	Private BarWidth As Double
	Private BarTop As Double

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are freed only on an explicit Dispose(True); the finalizer path
        ' passes False and skips them.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released.
        MyBase.Dispose(Disposing)
    End Sub
End Class
