' Lets the user bring sample records back from per-sample backup files in BackupPath into the
' project file under BugWinDir. Clicking an entry previews its file, and the two buttons check or
' uncheck every entry. Recovery copies the project to a .BKR file, then writes RecoverSamp.tmp as
' that copy minus the checked samples. It then appends the checked sample files and copies the
' result over the project. RecoverSampList and NumRecoverSamps carry the checked names into
' CreateRecoverSampTmp, so they must be filled before it runs.
Imports System.IO

Public Class frmRecoverBakSamps
    Dim CurrentRecoverSamp
    Dim RecoverSampList() As String
    Dim NumRecoverSamps As Integer
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemCheckState(i, CheckState.Checked)
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemCheckState(i, CheckState.Unchecked)
        Next
    End Sub

    ''' <summary>
    ''' Copies the project file to the same name plus ".bak", overwriting any older copy;
    ''' backupDirectory holds the source file path, not a folder.
    ''' </summary>
    Public Sub BackUpOrigBWD()
        Dim backupDirectory As String
        backupDirectory = BugWinDir & "\"
        backupDirectory = backupDirectory & Project
        Dim filename As String = BugWinDir & "\" & Project & ".bak"
        File.Copy(backupDirectory, filename, True)
    End Sub

    Private Sub CheckedListBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckedListBox1.MouseClick
        On Error GoTo HandleErr
        Dim CurrentFile
        Dim InputFile As StreamReader
        txtViewSample.WordWrap = False
        For Each CurrentFile In CheckedListBox1.SelectedItems
            ' The path is BackupPath joined directly to the entry text, with no separator added.
            InputFile = File.OpenText(BackupPath & CurrentFile.ToString)
            txtViewSample.Text = InputFile.ReadToEnd()
            InputFile.Close()
            Return  'only one sample can be displayed
        Next
        Exit Sub
HandleErr:
        MsgBox("Error diplaying selected file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdRecoverNow_Click(sender As Object, e As EventArgs) Handles cmdRecoverNow.Click
        ' Indices 0 to 1500 allow 1501 checked samples; one more raises an error that reaches the
        ' handler before any file is changed.
        ReDim RecoverSampList(1500)
        On Error GoTo HandleErr
        Dim cnt As Integer
        Dim CurrentFile
        NumRecoverSamps = 0
        txtViewSample.Text = ""
        For Each CurrentFile In CheckedListBox1.CheckedItems
            CurrentRecoverSamp = CurrentFile.ToString
            txtViewSample.Text = txtViewSample.Text & CurrentRecoverSamp & Environment.NewLine
            ' CreateRecoverSampTmp appends ".sam" to each record name before comparing, so only
            ' entries ending in ".sam" can remove a record.
            RecoverSampList(NumRecoverSamps) = CurrentRecoverSamp
            NumRecoverSamps = NumRecoverSamps + 1
        Next
        ' The list must be filled before this call, which drops the listed samples from the .BKR
        ' copy, taken again here so that an earlier recovery in this dialog is kept.
        FileCopy(BugWinDir & "\" & Project, BackupPath & ProjectPrefix & ".BKR")
        CreateRecoverSampTmp()
        For cnt = 0 To NumRecoverSamps - 1
            ' Each checked sample's full text goes after the kept records, in list order, so
            ' recovered samples land at the end.
            File.AppendAllText(BackupPath & "RecoverSamp.tmp", File.ReadAllText(BackupPath & RecoverSampList(cnt)), System.Text.Encoding.Default) ' adds
        Next
        ' The project is replaced only once the temp file is complete; an exception in any earlier
        ' step jumps to the handler and leaves the project as it was.
        FileCopy(BackupPath & "RecoverSamp.tmp", BugWinDir & "\" & Project)
        Exit Sub
HandleErr:
        MsgBox("Error recovering sample(s). " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    Public Sub CreateRecoverSampTmp()
        Dim thisSamp As String
        Dim CurrentLine As String
        Dim InFile As New IO.StreamReader(BackupPath & ProjectPrefix & ".BKR")
        Dim OutFile As New IO.StreamWriter(BackupPath & "RecoverSamp.tmp")
        On Error GoTo HandleErr
        Do While InFile.Peek <> -1
            CurrentLine = InFile.ReadLine
            ' Every line, not only record headers, is tested: characters 2 to 21 are trimmed into
            ' a name, so ".S01" yields "S01" and matches a checked "S01.sam".
            thisSamp = Trim(Mid(CurrentLine, 2, 20))
            For cnt = 0 To NumRecoverSamps - 1
                If thisSamp & ".sam" = Trim(RecoverSampList(cnt)) Then
                    ' Discards lines through the next one starting with "." or the end of file;
                    ' that line is not written either, since the jump lands on Loop.
                    Do
                        CurrentLine = InFile.ReadLine
                    Loop While CurrentLine IsNot Nothing AndAlso Not CurrentLine.StartsWith(".", StringComparison.Ordinal)
                    GoTo SkipRecoveredSamp
                End If
            Next
            OutFile.WriteLine(CurrentLine)
SkipRecoveredSamp:
        Loop
        OutFile.Close()
        InFile.Close()
        Exit Sub
HandleErr:
        MsgBox("Error saving existing sample. " & Err.Number & " - " & ErrorToString(Err.Number))
        InFile.Close()
        OutFile.Close()
        ' The rethrow reaches cmdRecoverNow_Click's handler, which shows a second message and
        ' skips the append and copy-back.
        Throw New IOException("Error saving existing sample.", Err.GetException())
    End Sub
    Private Sub frmRecoverBakSamps_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The list is emptied on close, so it must be filled again before the form is next used.
        CheckedListBox1.Items.Clear()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        txtViewSample.WordWrap = True
        txtViewSample.Text = ""
        txtViewSample.Text = "- Backups of each sample are stored in discrete files with .sam extensions. These files are stored at " & BugWinDir & "\[your project]\ " & Environment.NewLine & Environment.NewLine
        txtViewSample.Text = txtViewSample.Text & "- When you click the Recover Samples from the menu, a backup of your entire original file is created in that folder with the extension .BKR ." & Environment.NewLine & Environment.NewLine
        txtViewSample.Text = txtViewSample.Text & "- Click the sample that you wish to recover once to view it, click twice to select it for recovery." & Environment.NewLine & Environment.NewLine
        txtViewSample.Text = txtViewSample.Text & "- If the sample you wish to recover still exists in the original file, it is removed." & Environment.NewLine & Environment.NewLine
        txtViewSample.Text = txtViewSample.Text & "- The newly recovered sample(s) is/are added to the bottom of the data file, so you may wish to sort your data file after recovering samples" & Environment.NewLine & Environment.NewLine
        txtViewSample.Text = txtViewSample.Text & "** As with all data from any software, always keep daily backups of your BugWin folder on another computer or external drive." & Environment.NewLine & Environment.NewLine
    End Sub
End Class
