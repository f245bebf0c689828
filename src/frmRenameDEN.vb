' Renames every .DEN and .DEF file in BugWinDir to the same base name with a .BWD extension;
' LoadListbox fills the list that Button1_Click then walks.
Imports System.IO

Public Class frmRenameDEN
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For Orig = 0 To listboxAll_DEN_files.Items.Count - 1
            Dim CurDen As String = listboxAll_DEN_files.Items(Orig).ToString
            ' InStr is 1-based, so for "LAKE.DEN" it gives 5 and Substring(0, 4) keeps "LAKE"; the
            ' name is cut at the first period.
            Dim periodLocation As Integer = InStr(CurDen, ".")
            Dim NewBWD As String = CurDen.Substring(0, periodLocation - 1)
            NewBWD = NewBWD & ".BWD"
            My.Computer.FileSystem.RenameFile(BugWinDir & "\" & CurDen, NewBWD)
        Next
        Me.Close()
    End Sub
    Public Sub LoadListbox()
        Dim Files As String() = GetFilesAnyCase(BugWinDir & "\", "*.DEN")
        listboxAll_DEN_files.Items.Clear()
        For Each sFile In Files
            listboxAll_DEN_files.Items.Add(Path.GetFileName(sFile))
        Next
        Dim Files2 As String() = GetFilesAnyCase(BugWinDir & "\", "*.DEF")
        For Each sFile2 In Files2
            listboxAll_DEN_files.Items.Add(Path.GetFileName(sFile2))
        Next
    End Sub
End Class
