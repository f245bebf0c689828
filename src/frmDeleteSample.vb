Imports System.IO

''' <summary>
''' Lists the open project's samples (its "@" lines) and removes the chosen sample's record, from
''' its "@" line through the line starting with ".". The open sample cannot be deleted.
''' </summary>
Public Class frmDeleteSample

    Private Sub frmDeleteSample_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadSampleList()
    End Sub

    ' The main window's sample list, which LoadSampleCombo reads from the project's "@" lines.
    Private Sub LoadSampleList()
        lstSamples.Items.Clear()
        lstSamples.Items.AddRange(Form1.cboSamples.Items.Cast(Of Object).ToArray())
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim Chosen As String = Trim(lstSamples.Text)
        If Chosen = "" Then Exit Sub
        If Chosen = Trim(SampleID) Then
            MsgBox("Sample " & Chosen & " is open.  Close it before deleting it.")
            Exit Sub
        End If

        Dim Kept As New List(Of String)
        Dim InRecord As Boolean = False
        For Each Line As String In File.ReadAllLines(BugWinDir & "\" & Project)
            If Not InRecord And Strings.Left(Line, 1) = "@" And Trim(Mid(Line, 2)) = Chosen Then InRecord = True
            If Not InRecord Then Kept.Add(Line)
            If InRecord And Strings.Left(Line, 1) = "." Then InRecord = False
        Next
        ' The project file is backed up to ".bak" before it is rewritten, as a re-saved sample is.
        File.Copy(BugWinDir & "\" & Project, BugWinDir & "\" & Project & ".bak", True)
        File.WriteAllLines(BugWinDir & "\" & Project, Kept)

        Form1.LoadSampleCombo()
        LoadSampleList()
    End Sub
End Class
