' Shows and edits a bug's biography. Clicking a thumbnail shows the file named in its image's Tag
' full size in QueenImage2. The rich-text bio in richtxtBio2 is saved as an RTF .bio file named
' after CurrentlySelectedBug in the User Pictures folder under BugWinDir. A second pane
' (QueenImage3, richtxtBio3) shows another picture and bio chosen from a list, for comparison.
' While the shared CallingFromBugBioForm flag is True, bio edits do not mark the bio as unsaved;
' otherwise they turn the apply button red until a save turns it grey.
Imports System.IO

Public Class frmBugBio

    ''' <summary>
    ''' Empties every picture box and the bio on close. VB compares a Nothing string as an empty
    ''' string, so QueenImage2 is cleared only when a bug name is set.
    ''' </summary>
    Private Sub frmBugBio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        picThmbOriginal.Image = Nothing
        pictThumb1.Image = Nothing
        pictThumb2.Image = Nothing
        pictThumb3.Image = Nothing
        pictThumb4.Image = Nothing
        pictThumb5.Image = Nothing
        pictThumb6.Image = Nothing
        pictThumb7.Image = Nothing
        pictThumb8.Image = Nothing
        pictThumb9.Image = Nothing
        pictThumb10.Image = Nothing
        pictThumb11.Image = Nothing
        richtxtBio2.Clear()
        If CurrentlySelectedBug <> Nothing Then
            QueenImage2.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Each thumbnail handler works the same way. If the thumbnail has no image, or the path in Tag
    ''' can't be loaded, the error jumps to AbortCode, which ends silently and keeps the current
    ''' large picture.
    ''' </summary>
    Private Sub pictThumb1_Click(sender As Object, e As EventArgs) Handles pictThumb1.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb1.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb2_Click(sender As Object, e As EventArgs) Handles pictThumb2.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb2.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb3_Click(sender As Object, e As EventArgs) Handles pictThumb3.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb3.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb4_Click(sender As Object, e As EventArgs) Handles pictThumb4.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb4.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb5_Click(sender As Object, e As EventArgs) Handles pictThumb5.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb5.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb6_Click(sender As Object, e As EventArgs) Handles pictThumb6.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb6.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb7_Click(sender As Object, e As EventArgs) Handles pictThumb7.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb7.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb8_Click(sender As Object, e As EventArgs) Handles pictThumb8.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb8.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb9_Click(sender As Object, e As EventArgs) Handles pictThumb9.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb9.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb10_Click(sender As Object, e As EventArgs) Handles pictThumb10.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb10.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub pictThumb11_Click(sender As Object, e As EventArgs) Handles pictThumb11.Click
        On Error GoTo AbortCode
        Dim FileName As String = pictThumb11.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    ''' <summary>
    ''' Same as the numbered thumbnails, for the original picture.
    ''' </summary>
    Private Sub picThmbOriginal_Click(sender As Object, e As EventArgs) Handles picThmbOriginal.Click
        On Error GoTo AbortCode
        Dim FileName As String = picThmbOriginal.Image.Tag
        QueenImage2.Image = Image.FromFile(Path.GetFullPath(FileName))
AbortCode:
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        On Error GoTo AbortCode
        richtxtBio2.Clear()
        If CurrentlySelectedBug <> Nothing Then
            QueenImage2.Image = Nothing
        End If
        Me.Close()
AbortCode:
    End Sub

    Private Sub cmdApplyChanges_Click(sender As Object, e As EventArgs) Handles cmdApplyChanges.Click
        On Error GoTo AbortCode
        ' For CurrentlySelectedBug "Queen" this gives BugWinDir\User Pictures\Queen.bio, the same
        ' name the comparison list builds when it loads a bio.
        Dim filepath As String = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + ".bio"
        richtxtBio2.SaveFile(filepath, RichTextBoxStreamType.RichText)
        ' Grey marks the bio as saved. If SaveFile fails, the jump skips this line, so the button
        ' stays red.
        cmdApplyChanges.BackColor = Color.LightGray
AbortCode:
    End Sub

    Private Sub richtxtBio_TextChanged(sender As Object, e As EventArgs) Handles richtxtBio2.TextChanged
        On Error GoTo AbortCode
        ' cmdBrowsePics_Click sets this flag before clearing the bio, so that Clear does not turn
        ' the button red.
        If CallingFromBugBioForm = True Then
            Exit Sub
        Else
            cmdApplyChanges.BackColor = Color.Red
        End If
AbortCode:
    End Sub

    Private Sub cmdBrowsePics_Click(sender As Object, e As EventArgs) Handles cmdBrowsePics.Click
        Dim fd As New OpenFileDialog
        On Error GoTo AbortCode
        fd.InitialDirectory = BugWinDir & "\User Pictures\"
        fd.Filter = "Bug Images (*.JPG)|*.JPG;*.jpg"
        fd.RestoreDirectory = True
        ' Cancelling returns before anything is cleared, so the current bug stays shown.
        If fd.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' Set before the clears below, because richtxtBio2.Clear raises TextChanged.
        CallingFromBugBioForm = True
        pictThumb1.Image = Nothing
        pictThumb2.Image = Nothing
        pictThumb3.Image = Nothing
        pictThumb4.Image = Nothing
        pictThumb5.Image = Nothing
        pictThumb6.Image = Nothing
        pictThumb7.Image = Nothing
        pictThumb8.Image = Nothing
        pictThumb9.Image = Nothing
        pictThumb10.Image = Nothing
        pictThumb11.Image = Nothing
        picThmbOriginal.Image = Nothing
        richtxtBio2.Clear()

        Dim velocity As Integer
        Dim FilePath As String
        Dim myFile As System.IO.FileInfo
        FilePath = fd.FileName
        myFile = New System.IO.FileInfo(FilePath)
        ' InStr is 1-based. For "Queen.01.jpg" it returns 6, and Substring(0, 5) gives "Queen",
        ' which is the name up to the first dot. A name with no dot gives 0, so Substring throws
        ' and the message below is shown.
        velocity = InStr(myFile.Name, ".")
        CurrentlySelectedBug = myFile.Name.Substring(0, velocity - 1)
        ' CurrentAbbrev is emptied and CurrentlySelectedBug set before Form1.ShowImage is called,
        ' so that call sees the new bug.
        CurrentAbbrev = ""
        Form1.ShowImage()
        Exit Sub
AbortCode:
        ' Reached from any error after the dialog, including a file name with no dot.
        MsgBox("Error selecting existing Project. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub frmBugBio_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim d As String
            ' Only the bare file names go into the list, so the selection handler must prefix the
            ' User Pictures folder again.
            For Each d In GetFilesAnyCase(BugWinDir & "\User Pictures\", "*.jpg")
                cboAltPicList.Items.Add(System.IO.Path.GetFileName(d))
            Next d
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub frmBugBio_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Fits the split area to the form. For a 600-pixel form and a 100-pixel Panel1, the height
        ' is 600 − 140 = 460. The exit button and picture list stay near the right edge.
        SplitContainer1.Height = Me.Height - (Panel1.Height + 40)
        cmdExit.Left = SplitContainer1.Width - (cmdExit.Width + 20)
        cboAltPicList.Left = SplitContainer1.Width - (cboAltPicList.Width + 10)
    End Sub

    Private Sub cboAltPicList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAltPicList.SelectedIndexChanged
        Dim SelectedBug As String = cboAltPicList.Text
        Dim result As Integer
        Dim VFileName As String
        ' Cleared first, so a picture with no bio shows an empty bio. QueenImage3, by contrast,
        ' keeps its old picture when the file is missing.
        richtxtBio3.Text = ""
        If System.IO.File.Exists(BugWinDir & "\User Pictures\" & SelectedBug) = True Then
            QueenImage3.Image = Image.FromFile(Path.GetFullPath(BugWinDir & "\User Pictures\" & SelectedBug))
        End If
        ' List items come from *.jpg names, so a dot is present. For "Queen.jpg", InStr gives 6,
        ' Left takes 5 characters, and Queen.bio is loaded.
        result = InStr(SelectedBug, ".")
        VFileName = Microsoft.VisualBasic.Left(SelectedBug, result - 1)
        If File.Exists(BugWinDir & "\User Pictures\" & VFileName & ".bio") = True Then
            ' LoadFile reads the file as RTF by default, matching how cmdApplyChanges_Click saves
            ' it.
            richtxtBio3.LoadFile(BugWinDir & "\User Pictures\" & VFileName & ".bio")
        End If
    End Sub

    Private Sub cmdCompareBug1_Click(sender As Object, e As EventArgs) Handles cmdCompareBug1.Click
        frmBugCompareWindow.Show()
    End Sub

End Class
