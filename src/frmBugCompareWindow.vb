Imports System.IO

''' <summary>
''' A second picture window beside frmBugBio: pick any picture in User Pictures to compare it with
''' the taxon shown there.
''' </summary>
Public Class frmBugCompareWindow

    Private Sub frmBugCompareWindow_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboComparePicList.Items.Clear()
        If Not Directory.Exists(BugWinDir & "\User Pictures") Then Exit Sub
        For Each PicFile As String In GetFilesAnyCase(BugWinDir & "\User Pictures\", "*.jpg")
            cboComparePicList.Items.Add(Path.GetFileName(PicFile))
        Next
    End Sub

    Private Sub cboComparePicList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboComparePicList.SelectedIndexChanged
        QueenImageCompare.Image = Image.FromFile(Path.GetFullPath(BugWinDir & "\User Pictures\" & cboComparePicList.Text))
        Me.Text = "Compare Taxon - " & cboComparePicList.Text
    End Sub
End Class
