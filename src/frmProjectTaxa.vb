' Writes each project-taxa list item as one line of a text file in BugWinDir, overwriting it, then
' opens the file in Notepad.
Imports System.IO

Public Class frmProjectTaxa

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim PTStreamW As New StreamWriter(BugWinDir & "\Project Taxa.txt")
        Dim ListCount As Integer
        For ListCount = 0 To Me.listboxProjectTaxa.Items.Count - 1
            PTStreamW.WriteLine(Me.listboxProjectTaxa.Items(ListCount))
        Next ListCount
        PTStreamW.Close()
        ' The quotes keep Notepad from splitting the path at its space.
        System.Diagnostics.Process.Start("notepad.exe", """" & BugWinDir & "\Project Taxa.txt" & """")

    End Sub
End Class
