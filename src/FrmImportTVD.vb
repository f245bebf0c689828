' Reads a directional survey or LAS file of measured and true vertical depths, finds a TVD for
' each sample depth, and writes those TVDs into the project file in BugWinDir. On load, the
' leading non-blank entries of SampleList go into the first column of DgvMD_TVD. CmdLoadTVD_Click
' fills MDSrv/TVDSrv from the chosen file, then fills the grid's second column, by linear
' interpolation for a survey or by exact depth match for LAS. CmdRewriteBWD_Click reads the grid
' back, so it only inserts values once a file has been loaded.
Imports System.IO

Public Class FrmImportTVD
    Dim TVDFile As String
    Public NumTVD As Long
    ''' <summary>
    ''' Paired measured and vertical depths from the loaded file. Filling starts at index 1, so
    ''' index 0 stays zero and NumTVD is also the last used index.
    ''' </summary>
    Public MDSrv(80000) As Single
    Public TVDSrv(80000) As Single
    ''' <summary>
    ''' Working values of the most recent interpolation step in CmdLoadTVD_Click.
    ''' </summary>
    Public MDiffPercent As Single
    Public TVDiff As Single
    Public MDDiff As Single
    Public NumDivide As Single
    Public AddtoTVD As Single
    Public TVDInterp As Single
    ''' <summary>
    ''' Count of depth rows filled on load; it bounds both grid loops in CmdLoadTVD_Click.
    ''' </summary>
    Dim NumDeps As Integer
    ''' <summary>
    ''' Copies the project file to a backup, rebuilds it in AddTVD.tmp, then copies the temp file
    ''' over the project. Any error jumps to Err1, which reports the line being read.
    ''' </summary>
    Private Sub CmdRewriteBWD_Click(sender As Object, e As System.EventArgs) Handles CmdRewriteBWD.Click

        Dim SampleDepth As String
        Dim DepInt As Integer
        Dim LineInBWD As String
        Dim DepList(50000) As String
        Dim TVDList(1000) As Double
        On Error GoTo Err1

        LineInBWD = ""
        Dim IntCount, pos1, StartDepth As Integer
        Dim backupfilename As String
        pos1 = InStr(Project, ".")
        ' Project "Well.bwd" gives pos1 = 5 and backup "Well.bak". A name with no dot makes
        ' Substring fail and jumps to Err1 before anything is copied.
        backupfilename = Project.Substring(0, pos1 - 1) + ".bak"
        LblBackFile.Text = "Data backup file: " + backupfilename
        FileCopy(BugWinDir & "\" + Project, BugWinDir & "\" + backupfilename)    'Make Backup

        Dim objWrite2 As New System.IO.StreamWriter(BugWinDir & "\AddTVD.tmp")
        Dim objStream2 As New StreamReader(BugWinDir & "\" + Project)  'Read BWD File
TopLoop:
        Do While objStream2.Peek <> -1
            LineInBWD = objStream2.ReadLine()
            ' Padding keeps the Substring calls below from failing on short lines. The padding is
            ' removed again before a line is written.
            LineInBWD = LineInBWD + "                       "
            ' Old TVD lines and blank lines are dropped, so a rerun replaces TVD values instead of
            ' stacking them.
            If LineInBWD.Substring(0, 3) = "TVD" Then GoTo TopLoop
            If Trim(LineInBWD) = "" Then GoTo TopLoop
            ' For "@1234-A", pos1 is 6 and Mid(line, 2, 4) yields depth 1234. Without a dash, the
            ' rest of the line is used.
            If LineInBWD.Substring(0, 1) = "@" Then   'Found Depth line

                pos1 = InStr(LineInBWD, "-")
                If pos1 <> 0 Then
                    DepInt = Mid(LineInBWD, 2, pos1 - 2)
                    objWrite2.WriteLine(LineInBWD.Remove(LineInBWD.Length - 23))
                Else
                    DepInt = Mid(LineInBWD, 2)
                    objWrite2.WriteLine(LineInBWD.Remove(LineInBWD.Length - 23))
                End If
                ' The TVD line goes right after its depth line, taken from the first grid row
                ' whose depth equals this one numerically.
                For IntCount = 0 To DgvMD_TVD.Rows.Count - 1 'Check if Bug Depth = DgvMD_TVD row 0
                    If Val(DgvMD_TVD.Rows(IntCount).Cells(0).Value) = Val(DepInt) Then
                        objWrite2.WriteLine("TVD: " & DgvMD_TVD.Rows(IntCount).Cells(1).Value)
                        Exit For
                    End If
                Next
            Else
                objWrite2.WriteLine(LineInBWD.Remove(LineInBWD.Length - 23))
            End If
        Loop
        objStream2.Close()
        objWrite2.Close()

        ' Runs only after both streams are closed, so the complete temp file replaces the project.
        FileCopy(BugWinDir & "\AddTVD.tmp", BugWinDir & "\" + Project)    'Copy temp file back to project file
        Call Beep()
        Exit Sub

Err1:
        MsgBox("Error Adding TVD to BWD file at " + LineInBWD + "  " + Err.Number.ToString + " - " + ErrorToString(Err.Number) + " TVD Error.")
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills column 0 with sample depths and sizes the grid to them plus two spare rows.
    ''' </summary>
    Private Sub FrmImportTVD_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim IntCount, pos1, NumSamples As Integer
        NumSamples = SampleList.Length
        pos1 = 0
        DgvMD_TVD.Rows.Clear()
        DgvMD_TVD.RowCount = NumSamples + 2
        DgvMD_TVD.ColumnHeadersVisible = False
        DgvMD_TVD.RowHeadersVisible = False

        For IntCount = 0 To NumSamples - 1
            ' GoTo leaves the loop at the first blank entry, so NumDeps counts only the leading
            ' non-blank samples.
            If Trim(SampleList(IntCount)) = "" Then GoTo EndFor
            pos1 = InStr(SampleList(IntCount), "-")
            If pos1 <> 0 Then
                ' "1234-A" becomes "1234". The trimmed value is written back into SampleList,
                ' which the interpolation later compares with MDSrv.
                SampleList(IntCount) = SampleList(IntCount).Substring(0, pos1 - 1)
            End If

            NumDeps += 1
        Next
EndFor:
        DgvMD_TVD.RowCount = NumDeps + 2
        For IntCount = 0 To NumDeps - 1
            DgvMD_TVD.Rows(IntCount).Cells(0).Value = SampleList(IntCount)
        Next
    End Sub

    Private Sub txtTVDFile_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTVDFile.TextChanged
        TVDFile = txtTVDFile.Text
    End Sub
    Private Sub CmdBrowseDirSurveyFile_Click(sender As System.Object, e As System.EventArgs) Handles CmdBrowseDirSurveyFile.Click
        On Error GoTo Err1
        Me.OpenFileDialog1.FileName = ""
        ' The file filter follows the radio button that also chooses interpolation or exact
        ' matching.
        If RadBut_DirSurvey.Checked = True Then
            Me.OpenFileDialog1.DefaultExt = ".TVD"
            Me.OpenFileDialog1.Filter = "Data File (*.tvd)|*.tvd"
        Else
            Me.OpenFileDialog1.DefaultExt = ".LAS"
            Me.OpenFileDialog1.Filter = "LAS File (*.las)|*.las"
        End If
        Me.OpenFileDialog1.ShowDialog()
        Me.txtTVDFile.Text = (Me.OpenFileDialog1.FileName)
        Exit Sub
Err1:
        FileClose()
        ' Error 32755 is passed over silently. Any other error is reported.
        If (Err.Number <> 32755) Then
            MsgBox("Error opening or reading Directional Survey file " + TVDFile + ". " + Err.Number.ToString + ErrorToString(Err.Number) + " -  Getting True Vertical Depths.")
        End If
    End Sub

    Private Sub CmdViewTVDFile_Click(sender As System.Object, e As System.EventArgs) Handles CmdViewTVDFile.Click
        On Error GoTo Err1
        TVDFile = txtTVDFile.Text
        ' The path is wrapped in quotes so a path with spaces reaches Notepad as one argument.
        System.Diagnostics.Process.Start("notepad.exe", """" & TVDFile & """")
        Exit Sub
Err1:
        FileClose()
        MsgBox("Error opening or reading " + TVDFile + ". " + Err.Number.ToString + ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Loads depth pairs from TVDFile, then fills the second grid column.
    ''' </summary>
    Private Sub CmdLoadTVD_Click(sender As System.Object, e As System.EventArgs) Handles CmdLoadTVD.Click
        Dim oneRead As StreamReader
        Dim allstuff As String
        Dim twodig() As String
        Dim IntCount, pos1 As Integer
        Dim I As Integer
        Dim RowString() As String
        Dim DepFullInch, TVDFullInch As String

        On Error GoTo Err1
        If Trim(txtTVDFile.Text) = "" Then
            MsgBox("No TVD file was loaded. Browse for the correct TVD file.")
            Exit Sub
        End If
        oneRead = File.OpenText(TVDFile)
        Array.Clear(MDSrv, MDSrv.GetLowerBound(0), MDSrv.Length)
        Array.Clear(TVDSrv, TVDSrv.GetLowerBound(0), TVDSrv.Length)
        NumTVD = 0
        allstuff = oneRead.ReadToEnd()
        oneRead.Close()
        ' Lines may end with CR LF or with a bare line feed.
        twodig = Split(allstuff.Replace(vbCr, ""), vbLf)

        For IntCount = 0 To UBound(twodig)
            ' Only lines whose text, and whose first 20 characters, start with a nonzero number
            ' are taken as data rows. Header lines give Val = 0 and are skipped.
            If Val(twodig(IntCount)) <> 0 Then
                If Val(twodig(IntCount).Substring(0, 20)) <> 0 Then
                Else
                    GoTo ClearLine
                End If
            Else
                GoTo ClearLine
            End If

            ' Runs of spaces leave empty entries. The first non-empty entry is taken as MD and the
            ' next non-empty one as TVD.
            RowString = Split(twodig(IntCount), " ")

            For I = 0 To 20

                If RowString(I) <> "" Then

                    NumTVD = NumTVD + 1
                    MDSrv(NumTVD) = RowString(I)

                    For pos1 = I + 1 To 40
                        If RowString(pos1) <> "" Then
                            TVDSrv(NumTVD) = RowString(pos1)
                            GoTo GotTVD
                        End If
                    Next

                    ' A row with only one value keeps its MD with TVD left at 0 from the clear.
                    Exit For    'No second value

                End If
            Next
GotTVD:

ClearLine:
        Next
        ' This only warns. Processing continues with whatever rows were read.
        If NumTVD < 10 Then
            MsgBox(".WDS (directional survey) exists but has less than 10 data points.  It probably needs to be reformatted after the Unix download. In Unix, try saving with Line Breaks or Carriage Returns, or load file into MS Word, 'Save As Text Only with Line Breaks' to format properly.")
        End If

        If RadBut_DirSurvey.Checked = True Then

            For IntCount = 0 To NumDeps - 1
                DepFullInch = SampleList(IntCount)
                For I = 1 To NumTVD + 1 'Don't worry about Surface
                    If DepFullInch >= MDSrv(I) And DepFullInch <= MDSrv(I + 1) Then
                        ' Example: MD 1000 to 1100, TVD 990 to 1085, depth 1050. The fraction is
                        ' 50/100 = 0.5, so TVD = 990 + 95 * 0.5 = 1037.5, and Int stores 1037.
                        MDDiff = MDSrv(I + 1) - MDSrv(I)
                        NumDivide = DepFullInch - MDSrv(I)
                        MDiffPercent = NumDivide / MDDiff
                        TVDiff = TVDSrv(I + 1) - TVDSrv(I)
                        AddtoTVD = TVDiff * MDiffPercent
                        TVDInterp = TVDSrv(I) + AddtoTVD
                        TVDFullInch = Int(TVDInterp)
                        DgvMD_TVD.Rows(IntCount).Cells(1).Value = TVDFullInch
                        GoTo GetRow
                    End If
                Next I
GetRow:
            Next
            Exit Sub
        End If

        ' LAS mode: no interpolation. Only depths equal to a loaded MD get a TVD, copied without
        ' truncation.
        For IntCount = 0 To NumDeps - 1
            For I = 1 To NumTVD
                If Val(DgvMD_TVD.Rows(IntCount).Cells(0).Value) = Val(MDSrv(I)) Then
                    DgvMD_TVD.Rows(IntCount).Cells(1).Value = TVDSrv(I)
                    GoTo GetLasRow
                End If
            Next
GetLasRow:
        Next
        Exit Sub
Err1:
        MsgBox("Error opening or reading TVD Directional File.  " + Err.Number.ToString + " - " + ErrorToString(Err.Number))

    End Sub

End Class
