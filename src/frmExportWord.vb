' Exports the current project file to a Word document. The Word instance and its blank document
' are created when the form is built and are shared by both handlers. The export handler writes
' ProjectPrefix as a bold heading, then reads the project file line by line and reformats each
' line by its first character. It puts the joined text into one two-column, 7-point paragraph and
' saves it as ProjectPrefix.doc in BugWinDir. The quit handler, also run on form close, closes the
' document and quits Word.
Imports Word = Microsoft.Office.Interop.Word
Imports System.IO
Public Class frmExportWord

    ''' <summary>
    ''' Word starts as soon as the form object is constructed, even if nothing is ever exported.
    ''' </summary>
    Dim objWord As Word.Application = CreateObject("Word.Application")
    Dim objDoc As Word.Document = objWord.Documents.Add()
    Dim objPara As Word.Paragraph
    Dim ShortFileName As String = ""
    Dim FullPathName As String = ""
    Dim BugName As String = ""
    Dim BioFile As String = ""
    Dim IIstr As Integer = 0
    Dim NumPics As Integer = 0
    Dim I As Integer
    Dim BugPrefix As String = ""
    Dim J As Integer = 0
    Dim oPageBreak As Object = Word.WdBreakType.wdPageBreak
    Dim dir As String = ""
    Private Sub cmdExportNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportNow.Click
        Dim MyString As String = ""
        Dim MyStringReturned As String = ""
        Dim I As Integer
        On Error GoTo DocHandle

        objWord.Visible = True
        I = 0
        objPara = objDoc.Content.Paragraphs.Add
        objPara.Range.Font.Name = "Courier New"
        objPara.Format.SpaceAfter = 2 'space after paragraph
        objPara.Format.SpaceBefore = 2
        objPara.Range.Font.Size = 14
        objPara.Range.Font.Bold = True
        objWord.Selection.TypeText(ProjectPrefix)
        objWord.Selection.TypeText(" ")
        objPara = objDoc.Content.Paragraphs.Add
        ' Two paragraphs are added after the heading, and the settings below apply to the last
        ' one, which receives the body text.
        objPara = objDoc.Content.Paragraphs.Add

        objPara.Format.SpaceAfter = 0 'space after paragraph
        objPara.Format.SpaceBefore = 0
        objPara.Range.Font.Size = 7
        objPara.Range.PageSetup.TextColumns.SetCount(2)

        objPara.Range.NoProofing = True

        Dim sr As New StreamReader(BugWinDir & "\" & Project)

        While sr.Peek <> -1
            MyString = sr.ReadLine
            ' The trailing spaces give short lines enough length for the fixed slices below, which
            ' read up to index 50.
            MyString = MyString & "                                                                  "
            I = Len(MyString)
            ' The first character marks the line type; a blank line pads to spaces and falls to
            ' Case Else.
            Select Case MyString.Substring(0, 1)
                Case "="
                    ' The result is 50 characters: the 42 after the marker, then the 8 starting at
                    ' index 42.
                    MyString = MyString.Substring(1, 42) & MyString.Substring(42, 8)
                Case "-"
                    MyString = MyString.Substring(1, 42) & MyString.Substring(42, 8)
                Case "#"
                    ' The two marker characters are dropped, and the result is 40 characters from
                    ' index 2 plus 10 from index 40.
                    MyString = MyString.Substring(2, 40) & MyString.Substring(40, 10)
                Case "@"
                    I = Len(MyString)
                    MyString = Trim(MyString.Substring(1, I - 1))
                Case "$"
                    I = Len(MyString)
                    MyString = Trim(MyString.Substring(1, I - 1))
                Case "!"
                    I = Len(Trim(MyString))
                    MyString = Trim("Biostrat Comment: " & MyString.Substring(2, I - 2))
                Case "*"
                    I = Len(MyString)
                    MyString = "Footnote: " & Trim(MyString.Substring(1, I - 1))
                Case Else
                    MyString = Trim(MyString)
                    I = Len(MyString)
            End Select
            ' Lines are joined with CRLF so that each becomes its own Word paragraph when assigned
            ' below.
            MyStringReturned = MyStringReturned & MyString & vbCrLf
        End While

        objPara.Format.SpaceAfter = 0
        objPara.Format.SpaceBefore = 0
        objPara.Range.Font.Name = "Courier New"
        objPara.Range.Font.Size = 7
        ' Assigning Text replaces the paragraph's contents with all the reformatted lines in one
        ' call.
        objPara.Range.Text = MyStringReturned
        objDoc.Range(0, 1000)
        ' Spacing is zeroed over the whole document, not just the body paragraph.
        objDoc.Range.ParagraphFormat.SpaceBefore = 0
        objDoc.Range.ParagraphFormat.SpaceAfter = 0

        sr.Close()
        objDoc.SaveAs(BugWinDir & "\" & ProjectPrefix & ".doc", True)
        Label1.Text = ProjectPrefix & ".doc is saved in " & BugWinDir
        Exit Sub
DocHandle:
        MsgBox("Error creating Word Doc." & Err.Number & " - " & Err.Description)
    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click, MyBase.FormClosed
        ' Errors while closing Word are ignored, and the form then stays open. The close box quits
        ' Word here too; after Quit the second pass ends at the first line.
        On Error GoTo CleanQuitError

        objDoc.Close()
        objDoc = Nothing
        objWord.Application.Quit()
        objWord = Nothing
        Me.Close()

CleanQuitError:
    End Sub
End Class
