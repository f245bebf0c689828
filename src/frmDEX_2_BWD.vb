' Converts a DEX file into a BWD text file for one fossil discipline, marked N, M or P for the
' Nanno, Foram and Paly radio buttons. Browsing a DEX file scans it for header lines, well name,
' date and the first discipline, and enables only that discipline's radio button. Checking the
' button loads that discipline's long/short name file and lists in the grid each species name
' longer than 32 characters that has no short name yet; the user edits the short names and saves
' them back to the file. Conversion then reads biostratigraphic comments and the discipline's
' sample blocks and writes a header, per-sample lines and species lines, using short names for
' long ones. The class fields carry state between these steps, so a DEX file must be browsed
' before a discipline is chosen or a conversion is run.
Imports System.IO
Public Class frmDEX_2_BWD
    Dim DEX_Filename As String
    Dim BW_OutputFile As String
    Dim BWD_File As String
    Dim WellName As String
    Dim Discipline As String
    ''' <summary>
    ''' Parallel arrays filled by GetBiostratComments: a sample depth and the comment text for it,
    ''' with NumBiostrat entries in use.
    ''' </summary>
    Dim BioCommDepth(500) As String
    Dim BiostratComment(500) As String
    Dim NumBiostrat As Integer
    Dim DisciplineSymbol As String
    Dim SampleType As String
    Dim DateOfReport As String
    Dim Analyst As String
    ''' <summary>
    ''' Lines of the DEX [HEADER] block, copied unchanged into the top of the BWD file;
    ''' NumHeaderLines counts them.
    ''' </summary>
    Dim HeaderLines(20) As String
    Dim NumHeaderLines As Integer
    ''' <summary>
    ''' Parallel arrays from the long/short name file: entry N pairs a long species name (padded to
    ''' 60 characters) with its short name, with LongShortCount entries in use.
    ''' </summary>
    Dim LongNameArray(1000) As String
    Dim ShortNameArray(1000) As String
    Dim LongShortCount As Integer
    Dim LongShortFileName As String
    ''' <summary>
    ''' Per-sample buffers used during conversion, cleared at each [SAMPLE line; BugName, BugCount
    ''' and BugCode share one index and Footnotes has its own.
    ''' </summary>
    Dim BugName(500) As String
    Dim BugCount(500) As String
    Dim BugCode(500) As String
    Dim Footnotes(25) As String
    Dim SelectedColor As Color
    ''' <summary>
    ''' DEX file name up to its first dot, used to name the BWD output file.
    ''' </summary>
    Dim Prefix As String

    ''' <summary>
    ''' Fills LongNameArray/ShortNameArray from the name file of the checked discipline. If the file
    ''' does not exist, the arrays and LongShortCount keep their old values.
    ''' </summary>
    Private Sub LoadLongShortNameArray()
        If radNanno.Checked = True Then
            LongShortFileName = BugWinDir & "\Nanno Long_Short Names.txt"
        End If
        If radForam.Checked = True Then
            LongShortFileName = BugWinDir & "\Foram Long_Short Names.txt"
        End If
        If radPaly.Checked = True Then
            LongShortFileName = BugWinDir & "\Paly Long_Short Names.txt"
        End If

        On Error GoTo L0
        If File.Exists(LongShortFileName) = False Then
            Exit Sub
        End If

        Dim LongShortFileReader As System.IO.StreamReader
        Dim LineRead As String
        LongShortFileReader = New StreamReader(LongShortFileName)
        LongShortCount = 0
        ' Each non-blank line is fixed-width: the long name in its first 60 characters and the
        ' short name from character 61 on, the layout cmdSaveGrid writes.
        Do While LongShortFileReader.Peek <> -1
            LineRead = LongShortFileReader.ReadLine()
            If Trim(LineRead) = "" Then Continue Do
            LongNameArray(LongShortCount) = LineRead.Substring(0, 60)
            ShortNameArray(LongShortCount) = Mid(LineRead, 61)
            LongShortCount = LongShortCount + 1
        Loop
        LongShortFileReader.Close()

        Exit Sub
L0:
        MsgBox("Error loading Long/Short names from grid. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Lists in dgvLongNames each species name of the selected discipline that is longer than 32
    ''' characters and not already a long name in the loaded name file. LoadLongShortNameArray must
    ''' run first, or every long name looks new.
    ''' </summary>
    Private Sub Check_Bug_Lengths()
        Dim LineRead As String
            Dim SpRecReader As System.IO.StreamReader
            SelectedColor = Color.FromName("Red")
        Dim ShortName As String
            SpRecReader = New StreamReader(DEX_Filename)

        On Error GoTo L3

        ' Keeps at least five rows so empty rows are there for names to be placed in.
        If dgvLongNames.RowCount < 5 Then dgvLongNames.RowCount = 5
        DisciplineSymbol = ""
        If radNanno.Checked = True Then DisciplineSymbol = "N"
        If radForam.Checked = True Then DisciplineSymbol = "M"
        If radPaly.Checked = True Then DisciplineSymbol = "P"

        If DisciplineSymbol = "" Then
            MsgBox("No fossil discipline has been selected.")
            Exit Sub
        End If

' Skips forward to the next "Discipline =" line whose symbol matches the checked button; the next
' loop then reads that sample's species up to the following blank line.
L1:
        Do While SpRecReader.Peek <> -1
            LineRead = SpRecReader.ReadLine
            ' Padding with spaces lets the fixed-position Substring calls run on short lines.
            LineRead = LineRead & "                                            "
            If LineRead.Substring(0, 12) = "Discipline =" Then
                If Trim(Mid(LineRead, 13)) = DisciplineSymbol Then Exit Do
            End If
        Loop

        Do While SpRecReader.Peek <> -1

            LineRead = SpRecReader.ReadLine
            If Trim(LineRead) = "" Then Exit Do
            LineRead = LineRead & "                                            "
            If LineRead.Substring(0, 9) = "Species =" Then
                ' Name starts at character 11, just after "Species = ".
                ShortName = Trim(Mid(LineRead, 11))

                ' Only names over 32 characters need a short name; for example a 40-character name
                ' gets a row with 40 in columns 0 and 2, its count cell shown red.
                If Len(ShortName) > 32 Then
                    ' Continue Do here moves on to the next DEX line, so a name already in the
                    ' name file is not listed.
                    For N As Integer = 0 To LongShortCount - 1
                        If ShortName = Trim(LongNameArray(N)) Then
                            Continue Do
                        End If
                    Next
                    ' Rows are searched in order: the first empty row takes the name and the grid
                    ' grows by one row, so an empty row stays at the end; a name already in the
                    ' grid matches the test below and is not added twice.
                    For N As Integer = 0 To dgvLongNames.RowCount - 1
                        If Trim(dgvLongNames.Rows(N).Cells(1).Value) = "" Then
                            dgvLongNames.Rows(N).Cells(1).Value = ShortName
                            ' Column 3 starts as a copy of the long name so the user can shorten
                            ' it in place; column 1 keeps the long name as the lookup key.
                            dgvLongNames.Rows(N).Cells(3).Value = ShortName
                            dgvLongNames.Rows(N).Cells(2).Style.BackColor = SelectedColor
                            dgvLongNames.Rows(N).Cells(0).Value = Len(ShortName)
                            dgvLongNames.Rows(N).Cells(2).Value = Len(ShortName)
                            dgvLongNames.RowCount = dgvLongNames.RowCount + 1
                            dgvLongNames.Rows(N).HeaderCell.Value = Str(N + 1)
                        End If
                        If ShortName = Trim(dgvLongNames.Rows(N).Cells(1).Value) Then Continue Do
                    Next
                End If
            End If
        Loop
            ' More text remains, so the search for the next block of this discipline starts again,
            ' covering every sample of the discipline.
            If SpRecReader.Peek <> -1 Then GoTo L1
        Exit Sub

L3:
        MsgBox("Error checking bug lengths. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdViewLongShort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewLongShort.Click
        If radForam.Checked = True Then
            LongShortFileName = BugWinDir & "\Foram Long_Short Names.txt"
        End If
        If radNanno.Checked = True Then
            LongShortFileName = BugWinDir & "\Nanno Long_Short Names.txt"
        End If
        If radPaly.Checked = True Then
            LongShortFileName = BugWinDir & "\Paly Long_Short Names.txt"
        End If

        ' The path is quoted so names with spaces reach Notepad as one argument.
        Process.Start("notepad.exe", """" & LongShortFileName & """")
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both on the button being cleared and on the one being checked; only the
    ''' checked one clears the old data, reloads the names of its discipline and rebuilds the grid.
    ''' </summary>
    Private Sub radNanno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNanno.CheckedChanged
        If radNanno.Checked = True Then
            Array.Clear(BioCommDepth, 0, BioCommDepth.Length)
            Array.Clear(BiostratComment, 0, BiostratComment.Length)
            Array.Clear(LongNameArray, 0, LongNameArray.Length)
            Array.Clear(ShortNameArray, 0, ShortNameArray.Length)
            dgvLongNames.Rows.Clear()
            dgvLongNames.RowCount = 0
            DisciplineSymbol = "N"
            LoadLongShortNameArray()
            Check_Bug_Lengths()
        End If
    End Sub

    Private Sub radForam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radForam.CheckedChanged
        If radForam.Checked = True Then
            Array.Clear(BioCommDepth, 0, BioCommDepth.Length)
            Array.Clear(BiostratComment, 0, BiostratComment.Length)
            Array.Clear(LongNameArray, 0, LongNameArray.Length)
            Array.Clear(ShortNameArray, 0, ShortNameArray.Length)
            dgvLongNames.Rows.Clear()
            dgvLongNames.RowCount = 0
            DisciplineSymbol = "M"
            LoadLongShortNameArray()
            Check_Bug_Lengths()
        End If
    End Sub

    Private Sub radPaly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPaly.CheckedChanged
        If radPaly.Checked = True Then
            Array.Clear(BioCommDepth, 0, BioCommDepth.Length)
            Array.Clear(BiostratComment, 0, BiostratComment.Length)
            Array.Clear(LongNameArray, 0, LongNameArray.Length)
            Array.Clear(ShortNameArray, 0, ShortNameArray.Length)
            dgvLongNames.Rows.Clear()
            dgvLongNames.RowCount = 0
            DisciplineSymbol = "P"
            LoadLongShortNameArray()
            Check_Bug_Lengths()
        End If
    End Sub

    Private Sub cmdCheckBugLengths_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckBugLengths.Click
        Check_Bug_Lengths()
    End Sub

    ''' <summary>
    ''' Appends the grid's long/short pairs to the checked discipline's name file, then clears the
    ''' grid.
    ''' </summary>
    Private Sub cmdSaveGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveGrid.Click
        If radNanno.Checked = True Then
            LongShortFileName = BugWinDir & "\Nanno Long_Short Names.txt"
        End If
        If radForam.Checked = True Then
            LongShortFileName = BugWinDir & "\Foram Long_Short Names.txt"
        End If
        If radPaly.Checked = True Then
            LongShortFileName = BugWinDir & "\Paly Long_Short Names.txt"
        End If
        Dim I As Integer
        Dim LineWrite As String
        Dim Y As String
            Dim ShortName As String
        Dim LongShortFileWriter As System.IO.StreamWriter
        LongShortFileWriter = New StreamWriter(LongShortFileName, True)
        On Error GoTo L1
        ' First pass checks every short name before anything is written: if one still has more
        ' than 32 characters after trimming, the message is shown and the jump to L0 closes the
        ' file with nothing added. Rows stop at the first empty long name.
        For I = 0 To dgvLongNames.RowCount - 1
            If Trim(dgvLongNames.Rows(I).Cells(1).Value) = "" Then Exit For
            Y = dgvLongNames.Rows(I).Cells(3).Value & "                                                                      "
            If Len(Trim(Y)) > 32 Then
                MsgBox(Y & " is still longer than 32 characters. Edit all names that show a red number count.")
                GoTo L0
            End If
        Next
        For I = 0 To dgvLongNames.RowCount - 1
            If Trim(dgvLongNames.Rows(I).Cells(1).Value) = "" Then Exit For
            ' Both names are padded with 70 spaces and cut to fixed widths, 60 for the long name
            ' and 40 for the short, giving the 60-column split LoadLongShortNameArray reads back.
            LineWrite = dgvLongNames.Rows(I).Cells(1).Value & "                                                                      "
            ShortName = dgvLongNames.Rows(I).Cells(3).Value & "                                                                      "
            LongShortFileWriter.WriteLine(LineWrite.Substring(0, 60) & ShortName.Substring(0, 40))
        Next
        dgvLongNames.Rows.Clear()
L0:
        LongShortFileWriter.Close()
        Exit Sub
L1:
        MsgBox("Error saving Long/Short names from grid. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub


    ''' <summary>
    ''' Copies the DEX file to OutDEXtemp.txt in BugWinDir, leaving out the blocks of the discipline
    ''' typed in the text box.
    ''' </summary>
    Private Sub cmdEliminateDiscipline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminateDiscipline.Click
        Dim LineRead As String
        Dim ToBeEliminated As String
            ToBeEliminated = Trim(txtDisciplineToEliminate.Text)


            Dim OutDexReader As System.IO.StreamReader
            Dim OutDexWriter As System.IO.StreamWriter
            OutDexReader = New StreamReader(DEX_Filename)
            OutDexWriter = New StreamWriter(BugWinDir & "\OutDEXtemp.txt")

            ' Writing starts on, so lines before the first matching Discipline line are copied.
            Dim WriteStatus As String = "Write"

        On Error GoTo L0
        NumHeaderLines = 0

        ' A blank line turns writing back on. The discipline to eliminate (for example "Discipline
        ' = N") turns it off until the next blank line or "Discipline = M", so its blocks are left
        ' out of OutDEXtemp.txt. The DEX file itself is not changed.
        Do While OutDexReader.Peek <> -1
            LineRead = OutDexReader.ReadLine
            If Trim(LineRead) = "" Then WriteStatus = "Write"
            If Trim(LineRead) = "Discipline = M" Then WriteStatus = "Write"
            ' This test runs after the two that turn writing on, so the matching Discipline line
            ' itself is dropped, even when the discipline to drop is M.
            If Trim(LineRead) = "Discipline = " & ToBeEliminated Then WriteStatus = ""
            If WriteStatus = "Write" Then OutDexWriter.Write(LineRead & vbCrLf)
        Loop
        OutDexReader.Close()
        OutDexWriter.Close()
        ' The header lines were cleared above, so they are read again for the conversion.
        ScanForDisciplines()

        Exit Sub

L0:
        MsgBox("Error eliminating one discipline in DEX file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Lets the user pick a DEX file, records its name and prefix, scans it for disciplines and
    ''' shows its whole text.
    ''' </summary>
    Private Sub cmdBrowseDex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseDex.Click
        Dim ldFileDlg As OpenFileDialog
            Dim ldDlgResult As DialogResult
            Dim NanPos As Integer

            ' All three buttons are cleared and disabled so that only the disciplines
            ' ScanForDisciplines finds become selectable again.
            radForam.Checked = False
            radNanno.Checked = False
            radPaly.Checked = False
            radNanno.Enabled = False
            radForam.Enabled = False
            radPaly.Enabled = False
            dgvLongNames.Rows.Clear()

            Array.Clear(BugName, 0, BugName.Length)
            Array.Clear(BugCount, 0, BugCount.Length)
            Array.Clear(BugCode, 0, BugCode.Length)
            Array.Clear(Footnotes, 0, Footnotes.Length)

            ldFileDlg = New OpenFileDialog
            ldFileDlg.InitialDirectory = BugWinDir
            ldFileDlg.Filter = "S-bugs Data Files (*.DEX)|*.DEX;*.dex"
            ldFileDlg.RestoreDirectory = True
            ldDlgResult = ldFileDlg.ShowDialog()

            On Error GoTo L0
            If Not ldDlgResult = DialogResult.OK Then
                Exit Sub
            End If
            DEX_Filename = ldFileDlg.FileName
            Dim DEX_FileInfo As New System.IO.FileInfo(DEX_Filename)
            Prefix = DEX_FileInfo.Name
            ' InStr is 1-based: for "WELL1.DEX" the dot is at 6, so Substring(0, 5) gives "WELL1".
            ' A name with no dot gives 0, the Substring call fails and the error handler shows its
            ' message.
            NanPos = InStr(Prefix, ".", CompareMethod.Binary)
            Prefix = Prefix.Substring(0, NanPos - 1)

            txtDEX_File.Text = DEX_Filename

            ScanForDisciplines()

            ' Create an instance of StreamReader to read from a file.
            Dim sr As System.IO.StreamReader = System.IO.File.OpenText(DEX_Filename)
            Dim contents As String = sr.ReadToEnd()
            sr.Close()
            txtVeiwEntireDexFile.Text = contents

            Exit Sub

L0:
            MsgBox("Error selecting existing DEX file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Reads the DEX file from the start up to the first recognised Discipline line, collecting
    ''' header lines, well name and date on the way and enabling that discipline's button.
    ''' </summary>
    Sub ScanForDisciplines()
        Dim LineRead As String
            Dim SpRecReader As System.IO.StreamReader
            SpRecReader = New StreamReader(DEX_Filename)
        On Error GoTo L0
        NumHeaderLines = 0

        Do While SpRecReader.Peek <> -1
            LineRead = SpRecReader.ReadLine
            If Trim(LineRead) = "" Then Continue Do
            LineRead = LineRead & "                                            "
            If LineRead.Substring(0, 8) = "[HEADER]" Then
                ' Lines after [HEADER] up to the next blank line are kept trimmed; HeaderLines
                ' holds 21 of them.
                Do
                    LineRead = SpRecReader.ReadLine
                    If Trim(LineRead) = "" Then Exit Do
                    HeaderLines(NumHeaderLines) = Trim(LineRead)
                    NumHeaderLines = NumHeaderLines + 1
                Loop

            End If

            LineRead = LineRead & "                                            "
            If UCase(LineRead.Substring(0, 9)) = "WELL NAME" Then
                ' Values are taken by fixed position: after "WELL NAME =" from character 12, after
                ' "DATE =" from character 8, and after "Discipline = " from character 14.
                WellName = Mid(LineRead, 12)
                lblWellName.Text = WellName
            End If

            If UCase(LineRead.Substring(0, 6)) = "DATE =" Then
                DateOfReport = Mid(LineRead, 8)
            End If

            If UCase(LineRead.Substring(0, 10)) = "DISCIPLINE" Then
                Discipline = Mid(LineRead, 14)

                If UCase(Trim(Discipline)) = "N" Then
                    radNanno.Enabled = True
                    Exit Do 'can only process one well from each DEX file.
                ElseIf UCase(Trim(Discipline)) = "M" Then
                    radForam.Enabled = True
                    Exit Do 'can only process one well from each DEX file.
                ElseIf UCase(Trim(Discipline)) = "P" Then
                    radPaly.Enabled = True
                    Exit Do 'can only process one well from each DEX file.
                End If

            End If

        Loop
        SpRecReader.Close()
        Exit Sub

L0:
        MsgBox("Error scanning for discipines in DEX file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Writes the BWD file for the checked discipline, named from Prefix and the symbol, for
    ''' example "WELL1 N.BWD" in BugWinDir, then opens it in Notepad.
    ''' </summary>
    Private Sub cmdConvertNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConvertNow.Click
        Dim LineRead As String
        Dim SpRecReader As System.IO.StreamReader
        Dim BWDfileWriter As System.IO.StreamWriter
        Dim TempNum As Integer
        Dim I As Integer
        Dim SampAge As String = ""

        If Trim(DEX_Filename) = "" Then
            MsgBox("No DEX file has been selected.")
            Exit Sub
        End If
        DisciplineSymbol = ""
        If radNanno.Checked = True Then DisciplineSymbol = "N"
        If radForam.Checked = True Then DisciplineSymbol = "M"
        If radPaly.Checked = True Then DisciplineSymbol = "P"

        SpRecReader = New StreamReader(DEX_Filename)
        BW_OutputFile = BugWinDir & "\" & Prefix & " " & DisciplineSymbol & ".BWD"
        BWDfileWriter = New StreamWriter(BW_OutputFile)

        On Error GoTo L0
        ' The name pairs are reloaded so that short names saved since the last load are used.
        LoadLongShortNameArray()

        If DisciplineSymbol = "" Then
            MsgBox("No fossil discipline has been selected.")
            Exit Sub
        End If

        ' Needs DisciplineSymbol set first, since comments of other disciplines are left out.
        GetBiostratComments()
        lblStatus.Text = "Working"
        Dim J As Integer
        Dim NextSpecies As String
        BWDfileWriter.WriteLine("NOTE: This data was converted from a stratabugs DEX formatted file.")
        Dim Today As Date = DateTime.Today
        BWDfileWriter.WriteLine("Date converted: " & Today)
        For TempNum = 0 To NumHeaderLines - 1
            BWDfileWriter.WriteLine(HeaderLines(TempNum))
        Next

        BWDfileWriter.WriteLine("Prospect: " & WellName)
        BWDfileWriter.WriteLine("Country: ")
        BWDfileWriter.WriteLine("Area:  ")
        BWDfileWriter.WriteLine("Block:")
        BWDfileWriter.WriteLine("Well #:   ")
        BWDfileWriter.WriteLine("OCS (Lease): ")
        BWDfileWriter.WriteLine("Sidetrack #: ")
        BWDfileWriter.WriteLine("Bypass #: ")
        BWDfileWriter.WriteLine("Operator: ")
        BWDfileWriter.WriteLine("Client: ")
        ' Analyst and DateOfReport hold whatever they contain at this point; Analyst is updated
        ' only while sample blocks are read below.
        BWDfileWriter.WriteLine("Paleontologist: " & Analyst)
        BWDfileWriter.WriteLine("Paleo Company:  ")
        BWDfileWriter.WriteLine("Start Depth: ")
        BWDfileWriter.WriteLine("Total Depth: ")
        BWDfileWriter.WriteLine("Date Started: " & DateOfReport)
        BWDfileWriter.WriteLine(" ")
        BWDfileWriter.WriteLine(" ")
        BWDfileWriter.WriteLine(" @@@@@ Start Sample Data")

        Do While SpRecReader.Peek <> -1
            LineRead = SpRecReader.ReadLine
            If Trim(LineRead) = "" Then Continue Do
            LineRead = LineRead & "                                            "
            ' Sample data ends at the first species list, interval or biostrat section; nothing
            ' after it is read.
            If LineRead.Substring(0, 14) = "[SPECIES LIST]" Or
                    LineRead.Substring(0, 9) = "[INTERVAL" OrElse
                    LineRead.Substring(0, 9) = "[BIOSTRAT" Then Exit Do

            ' For a line such as "[SAMPLE 1234.5 CU ...", the text from character 8 up to "CU" is
            ' trimmed to "1234.5" as the sample depth. Without "CU", SampAge keeps the previous
            ' sample's value.
            If UCase(LineRead.Substring(0, 7)) = "[SAMPLE" Then
                LineRead = Mid(LineRead, 8)
                TempNum = InStr(LineRead, "CU", CompareMethod.Binary)
                If TempNum <> 0 Then SampAge = Trim(LineRead.Substring(0, TempNum - 1))
                ' The sample type is looked for only in the next five lines.
                For I = 1 To 5
                    LineRead = SpRecReader.ReadLine
                    LineRead = LineRead & "                                            "
                    If LineRead.Substring(0, 6) = "Type =" Then
                        SampleType = Trim(Mid(LineRead, 7))
                        Exit For
                    End If
                Next

                Array.Clear(BugName, 0, BugName.Length)
                Array.Clear(BugCount, 0, BugCount.Length)
                Array.Clear(BugCode, 0, BugCode.Length)
                Array.Clear(Footnotes, 0, Footnotes.Length)
            End If

            ' "Discipline = N" is 14 characters, so this matches only the checked discipline's
            ' block; other disciplines' blocks in the same sample are skipped.
            If Trim(LineRead.Substring(0, 14)) = "Discipline = " & DisciplineSymbol Then
                BWDfileWriter.WriteLine("@" & SampAge)

                ' Only the first biostrat comment whose depth text equals SampAge exactly is
                ' written, as a "!" line after the "@" depth line.
                For TempNum = 0 To NumBiostrat - 1
                    If SampAge = BioCommDepth(TempNum) Then
                        BWDfileWriter.WriteLine("!" & BiostratComment(TempNum))
                        Exit For
                    End If
                Next

                I = 0
                J = 0
                NextSpecies = ""
                Do
                    LineRead = SpRecReader.ReadLine
                    LineRead = LineRead & "                                      "
                    If LineRead.Substring(0, 11) = "  Analyst :" Then
                        Analyst = Mid(LineRead, 12) & "                                "
                    End If
                    If LineRead.Substring(0, 9) = "Species =" Then
                        BugName(I) = Mid(LineRead, 11)
                        ' A long name is replaced by its short name when the name file has it. The
                        ' 38 spaces added to the line keep each name at least 32 characters long,
                        ' so the cut below pads it to a fixed 32-character column.
                        If Len(Trim(BugName(I))) > 32 Then
                            For TempNum = 0 To LongShortCount - 1
                                If Trim(BugName(I)) = Trim(LongNameArray(TempNum)) Then
                                    BugName(I) = ShortNameArray(TempNum)
                                    Exit For
                                End If
                            Next
                        End If
                        BugName(I) = BugName(I).Substring(0, 32)
                        NextSpecies = Trim(BugName(I))
                    End If

                    If LineRead.Substring(0, 6) = "  Code" Then
                        BugCode(I) = Trim(Mid(LineRead, 9))
                    End If

                    If LineRead.Substring(0, 12) = "  Sp Comment" Then
                        ' Footnotes are tied to the latest species name, written as
                        ' "name-comment".
                        Footnotes(J) = Trim(NextSpecies & "-" & Mid(LineRead, 15))
                        J = J + 1
                    End If

                    If LineRead.Substring(0, 15) = "  Species count" Then
                        ' Count is padded or cut to five characters, for example "12" becomes "12
                        ' ".
                        BugCount(I) = Trim(Mid(LineRead, 18)) & "     "
                        BugCount(I) = BugCount(I).Substring(0, 5)
                        I = I + 1
                    End If

                    ' A blank line ends the block: the analyst and type lines, one "=name [count]
                    ' code" line per species, the "* " footnotes and a "..." terminator are
                    ' written.
                    If Trim(LineRead) = "" Then 'end of this particular sample
                        BWDfileWriter.WriteLine("Paleontologist: " & Analyst)
                        BWDfileWriter.WriteLine("Sample Type: " & SampleType)
                        For TempNum = 0 To I - 1
                            BWDfileWriter.WriteLine("=" & BugName(TempNum) & "          [" & BugCount(TempNum) & "]  " & BugCode(TempNum))
                        Next
                        For TempNum = 0 To J - 1
                            BWDfileWriter.WriteLine("* " & Footnotes(TempNum))
                        Next
                        BWDfileWriter.WriteLine("...")
                        Exit Do
                    End If

                    ' A Discipline line or a section start before any blank line leaves the block
                    ' without writing its species.
                    If Trim(LineRead.Substring(0, 11)) = "Discipline" Or
                            Trim(LineRead.Substring(0, 1)) = "[" Then Exit Do 'location where the first Discipline (forams) is still shown
                Loop
            End If
        Loop
        SpRecReader.Close()
        BWDfileWriter.Close()
        lblStatus.Text = "Finished"
        Process.Start("notepad.exe", """" & BW_OutputFile & """")
        Exit Sub

L0:
        MsgBox("Error converting file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Collects biostratigraphic comments for DisciplineSymbol into BioCommDepth/BiostratComment,
    ''' so it must run after the symbol is set.
    ''' </summary>
    Sub GetBiostratComments()
        Dim TabPosition As Integer
        Dim LineRead As String
        Dim DepthDigits As String

        On Error GoTo L0
        Array.Clear(BioCommDepth, 0, BioCommDepth.Length)

        If Trim(DEX_Filename) = "" Then
            MsgBox("No DEX file has been selected.")
            Exit Sub
        End If

        Dim BioReader As System.IO.StreamReader
        BioReader = New StreamReader(DEX_Filename)
        NumBiostrat = 0

        Do While BioReader.Peek <> -1
            LineRead = BioReader.ReadLine()
            DepthDigits = ""
            If Trim(LineRead) = "" Then Continue Do
            LineRead = LineRead & "                                            "
            ' For "[BIOSTRATIGRAPHIC COMMENT 1234.5 ...", text from character 27 up to the next
            ' space gives "1234.5", the same form as SampAge, so the two can be matched.
            If LineRead.Substring(0, 25) = "[BIOSTRATIGRAPHIC COMMENT" Then
                LineRead = Mid(LineRead, 27)
                TabPosition = InStr(LineRead, " ", CompareMethod.Binary)
                DepthDigits = LineRead.Substring(0, TabPosition - 1)

                LineRead = BioReader.ReadLine
                LineRead = LineRead & "                                            "
                ' Comments for another discipline are skipped; when the next line is not a
                ' Discipline line, the comment is kept for any discipline.
                If LineRead.Substring(0, 12) = "Discipline =" Then
                    LineRead = Trim(Mid(LineRead, 13))
                    If LineRead.Substring(0, 1) <> DisciplineSymbol Then Continue Do
                End If
                ' Reads forward to the first line starting with "Comment"; the text from character
                ' 10 on is stored.
                Do
                    LineRead = BioReader.ReadLine
                    LineRead = LineRead & "                                            "
                Loop Until LineRead.Substring(0, 7) = "Comment"
                BioCommDepth(NumBiostrat) = DepthDigits
                BiostratComment(NumBiostrat) = Mid(LineRead, 10)
                NumBiostrat = NumBiostrat + 1
            End If

        Loop
        Exit Sub

L0:
        MsgBox("Error getting biostrat comments. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdViewBW_Outfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewBW_Outfile.Click
        ' Opens the last BWD file written; the path is quoted so spaces in it are kept.
        Process.Start("notepad.exe", """" & BW_OutputFile & """")
    End Sub

    Private Sub cmdViewDex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewDex.Click
        Process.Start("notepad.exe", """" & DEX_Filename & """")
    End Sub

End Class
