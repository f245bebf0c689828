' Stand-in for Windows Notepad, which Mono does not have: a window showing the text file it is
' given, which the user can edit and save. Like Notepad, it takes its whole command line as the
' file name, so a path with spaces needs no quotes. Started as xdg-open, it also stands in for the
' desktop's default program: a file is shown the same way, and an address is shown and printed.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Public Class NotepadWindow
    Inherits Form

    Private ReadOnly FileName As String
    Private ReadOnly Editor As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}

    Public Sub New(ByVal Name As String)
        FileName = Name
        Text = Path.GetFileName(Name) & " - Notepad"
        Size = New Size(800, 600)
        Dim Menu As New MenuStrip
        Dim SaveItem As New ToolStripMenuItem("&Save", Nothing, Sub() File.WriteAllText(FileName, Editor.Text)) With {.ShortcutKeys = Keys.Control Or Keys.S}
        Menu.Items.Add(New ToolStripMenuItem("&File", Nothing, SaveItem))
        Controls.Add(Editor)
        Controls.Add(Menu)
        If File.Exists(Name) Then
            Editor.Text = File.ReadAllText(Name)
        Else
            Text = Name
            Editor.Text = Name
            Console.WriteLine(Name)
        End If
    End Sub

    <STAThread>
    Public Shared Sub Main(ByVal Args As String())
        Application.Run(New NotepadWindow(String.Join(" ", Args).Trim(""""c)))
    End Sub
End Class
