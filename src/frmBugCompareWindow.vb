Imports System.IO

''' <summary>
''' A second picture window beside frmBugBio: pick any picture in User Pictures to compare it with
''' the taxon shown there.
''' </summary>
Public Class frmBugCompareWindow

    ' The pictures are the ones frmBugBio, which opens this window, lists beside its taxon.
    Private Sub frmBugCompareWindow_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboComparePicList.Items.Clear()
        cboComparePicList.Items.AddRange(frmBugBio.cboAltPicList.Items.Cast(Of Object).ToArray())
    End Sub

    Private Sub cboComparePicList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboComparePicList.SelectedIndexChanged
        QueenImageCompare.Image = Image.FromFile(Path.GetFullPath(BugWinDir & "\User Pictures\" & cboComparePicList.Text))
        Me.Text = "Compare Taxon - " & cboComparePicList.Text
    End Sub
End Class
