' Builds a summary of a project file by reading the file named by Project in BugWinDir and writing
' a ".sum" file beside it, which is then opened in Notepad. Header lines are copied first; then
' each sample block starting with "@" is scanned for tagged lines such as Ma, Age, Zone, Event,
' Formation, comments, bathymetry, occurrences and markers, kept only when the matching check box
' is on. In combined mode each sample is written as one joined line plus extra detail lines while
' the file is read; in separate mode entries are gathered in arrays and written by category after
' the end of the file. WriteSettings saves the check box states to SummarySettings.txt before each
' run, and ReadCheckValues restores them on load in the same fixed line order.
Imports System.IO
Public Class frmSummary
    ''' <summary>
    ''' Each list array stores entries of the form "TopLine - value; ", and the trailing two
    ''' characters are cut off when written. The matching counter is the next free index, so entries
    ''' run from 0 to count minus 1.
    ''' </summary>
    Private Sub cmdCreateSummary_Click(sender As Object, e As EventArgs) Handles cmdCreateSummary.Click
        Dim Line As String
        Dim Pos As Integer, i As Integer
        Dim TopLine As String
        Dim Bath As String, Junk As String
        Dim Samp As String, Comm As String, TopComm As String, ImpFirstOcc As String, SignifReocc As String
        Dim OutputFile As String
        Dim Zone As String, Age As String, Event1 As String, Formation As String, Ma As String, Formations(20) As String
        Dim Zones(20) As String, Ages(20) As String, FirmSpecCount As Integer, ZoneSpecCount As Integer, AgeSpecCount As Integer
        Dim TopComms(200) As String, TopCommCount As Integer
        Dim ZoneList(200) As String, ZoneCount As Integer
        Dim Events(200) As String, EventCount As Integer
        Dim AgeList(200) As String, AgeCount As Integer
        Dim Mas(200) As String
        Dim MaCount As Integer = 0
        Dim FormationList(200) As String, FormCount As Integer
        Dim SecComm(200) As String, SecCommCount As Integer, Found As Boolean
        Dim BathMarkers As String
        Dim Bathymetrys(1000) As String, BathymetryChange(1000) As String, BathymetryCount As Integer
        Dim VariableFormation(50) As String
        ' Settings are saved before any file work, so the current choices are kept even if the
        ' summary then fails.
        WriteSettings()
        TopLine = ""
        TopComm = ""
        Comm = ""
        Bath = ""
        BathMarkers = ""
        Zone = ""
        Event1 = ""
        Age = ""
        Ma = ""
        Event1 = ""
        FirmSpecCount = 0
        ZoneSpecCount = 0
        AgeSpecCount = 0
        ImpFirstOcc = ""
        SignifReocc = ""
        ' From here any runtime error, such as a missing project file, jumps to ErrorHandler,
        ' which reports the error and closes whichever streams were opened.
        On Error GoTo ErrorHandler
        ' Index 0 of these arrays is not cleared because the spec counters are incremented before
        ' storing, so slots are filled from 1.
        For i = 1 To 20
            Formations(i) = ""
            Zones(i) = ""
            Ages(i) = ""
            VariableFormation(i) = ""
        Next
        ' InStr is 1-based, so Substring(0, Pos) keeps the dot: "well.dat" gives Pos 5, "well."
        ' and then "well.sum". With no dot Pos is 0 and the name is just "sum".
        Pos = InStr(Project, ".")
        OutputFile = Project.Substring(0, Pos) & "sum"
        Dim ReaderFile As StreamReader = New StreamReader(BugWinDir & "\" & Project)
        Dim WriterFile As StreamWriter = New StreamWriter(BugWinDir & "\" & OutputFile)
        ' The first line of the project file is read and dropped, never copied to the summary.
        Line = ReaderFile.ReadLine()
        ' Copies at most 50 header lines, trimmed; the first line starting with " @@" ends the
        ' header and is not copied.
        For i = 1 To 50
            Line = ReaderFile.ReadLine()
            ' The three spaces appended guarantee that Substring(0, 3) works on short or empty
            ' lines, and on Nothing at end of file, which concatenates as empty; Trim and Mid
            ' later discard them.
            Line = Line & "   "
            If Line.Substring(0, 3) = " @@" Then Exit For
            WriterFile.WriteLine(Trim(Line))
        Next
        Do While (ReaderFile.Peek() <> -1)
            Line = ReaderFile.ReadLine()
            Line = Line & "   "
            ' Only lines starting with "@" begin a sample; any other line met by this outer loop
            ' is skipped. TopLine is the text after the "@".
            If Line.Substring(0, 1) = "@" Then
                TopLine = Trim(Mid(Line, 2))
                ' Reads at most 200 lines of the block; a line starting with "." ends it sooner,
                ' and lines beyond 200 fall back to the outer loop.
                For i = 1 To 200
                    Line = ReaderFile.ReadLine()
                    Line = Line & "   "
                    ' The tests run in order and the first match wins, and most match the label
                    ' anywhere in the upper-cased line, so a secondary comment line that also
                    ' contains "ZONE:" is handled only as a secondary comment. Only the "MA:" test
                    ' looks at the start of the line.
                    If InStr(UCase(Line), "SECONDARY COMMENT") Then
                        If chkSecondaryComment.Checked Then
                            ' Keeps the text from the 20th character on, dropping the label part
                            ' of the line.
                            Comm = Trim(Mid(Line, 20)) & "; "
                            Found = True
                            SecComm(SecCommCount) = TopLine & " - " & Comm
                            SecCommCount = SecCommCount + 1
                        Else
                            Comm = ""
                        End If
                    ElseIf UCase(Line.Substring(0, 3)) = "MA:" Then
                        If chkMa.Checked Then
                            ' The single variable keeps only the last Ma of the block for the
                            ' combined line, while the Mas array keeps every occurrence for
                            ' separate mode; the other tags below follow the same pattern.
                            Ma = Trim(Mid(Line, 4)) & "; "
                            Found = True
                            Mas(MaCount) = TopLine & " - " & Ma
                            MaCount = MaCount + 1
                        Else
                            Ma = ""
                        End If
                    ElseIf InStr(UCase(Line), "ZONE:") Then
                        If chkZone.Checked Then
                            ' Text is taken from the sixth character, which is just past the label
                            ' when the line begins with "Zone:".
                            Zone = Trim(Mid(Line, 6)) & "; "
                            Found = True
                            ZoneList(ZoneCount) = TopLine & " - " & Zone
                            ZoneCount = ZoneCount + 1
                        Else
                            Zone = ""
                        End If
                    ElseIf InStr(UCase(Line), "EVENT:") Then
                        If chkEvent.Checked Then
                            Event1 = Trim(Mid(Line, 7)) & "; "
                            Found = True
                            Events(EventCount) = TopLine & " - " & Event1
                            EventCount = EventCount + 1
                        Else
                            Event1 = ""
                        End If
                    ElseIf InStr(UCase(Line), "AGE:") Then
                        If chkAge.Checked Then
                            Age = Trim(Mid(Line, 5)) & "; "
                            Found = True
                            AgeList(AgeCount) = TopLine & " - " & Age
                            AgeCount = AgeCount + 1
                        Else
                            Age = ""
                        End If
                    ElseIf InStr(UCase(Line), "FORMATION:") Then
                        If chkFormation.Checked Then
                            Formation = Trim(Mid(Line, 11)) & "; "
                            Found = True
                            FormationList(FormCount) = TopLine & " - " & Formation
                            FormCount = FormCount + 1
                        Else
                            Formation = ""
                        End If

                    ElseIf InStr(UCase(Line), "IMPORTANT FIRST") Then
                        If chkImpFirstOcc.Checked Then
                            ' The value is the text after the first colon; with no colon Pos is 0
                            ' and Mid(Line, 1) returns the whole line. Values build up as a
                            ' comma-separated list across the block.
                            Pos = InStr(Line, ":")
                            ImpFirstOcc = ImpFirstOcc & Trim(Mid(Line, Pos + 1)) & ", "
                            Found = True
                        Else
                            ImpFirstOcc = ""
                        End If
                    ElseIf InStr(UCase(Line), "SIGNIF") Then
                        If chkSignifReocc.Checked Then
                            Pos = InStr(Line, ":")
                            SignifReocc = SignifReocc & Trim(Mid(Line, Pos + 1)) & ", "
                            Found = True
                        Else
                            SignifReocc = ""
                        End If
                    ElseIf InStr(UCase(Line), "BATHYMETRY") Then
                        ' Bathymetry is recorded whatever the check boxes say; these lines and ")"
                        ' lines both append to the parallel arrays holding the sample top and the
                        ' value.
                        Pos = InStr(Line, ":")
                        BathymetryChange(BathymetryCount) = TopLine
                        Bathymetrys(BathymetryCount) = Trim(Mid(Line, Pos + 1))
                        Bath = Bathymetrys(BathymetryCount)
                        BathymetryCount = BathymetryCount + 1
                    Else
                        ' Lines without a recognised label are classified by their first
                        ' character.
                        Select Case Line.Substring(0, 1)
                            Case "!"
                                If chkTopComment.Checked Then
                                    TopComm = Trim(Mid(Line, 2)) & "; "
                                    Found = True
                                    TopComms(TopCommCount) = TopLine & " - " & TopComm
                                    TopCommCount = TopCommCount + 1
                                End If
                            Case ")"
                                BathymetryChange(BathymetryCount) = TopLine
                                Bathymetrys(BathymetryCount) = Trim(Mid(Line, 2))
                                Bath = Trim(Mid(Line, 2))
                                BathymetryCount = BathymetryCount + 1
                            Case "+"
                                ' These spec arrays are filled per sample and cleared again after
                                ' it; nothing here writes them to the summary.
                                FirmSpecCount = FirmSpecCount + 1
                                Formations(FirmSpecCount) = Trim(Mid(Line, 2))
                                Found = True
                            Case "\"
                                ZoneSpecCount = ZoneSpecCount + 1
                                Zones(ZoneSpecCount) = Trim(Mid(Line, 2))
                                Found = True
                            Case "/"
                                AgeSpecCount = AgeSpecCount + 1
                                Ages(AgeSpecCount) = Trim(Mid(Line, 2))
                                Found = True
                            Case "e"
                                If chkBathMarkers.Checked Then
                                    BathMarkers = BathMarkers & Trim(Mid(Line, 2)) & ", "
                                    Found = True
                                Else
                                    BathMarkers = ""
                                End If
                            Case "#"
                                Samp = Trim(Mid(Line, 2))
                            ' Exit For leaves the line loop for this block, not just the Select
                            ' Case.
                            Case "."
                                Exit For
                        End Select
                    End If
                Next
                ' Combined output is written only when at least one selected field was seen in the
                ' block.
                If radCombined.Checked Then
                    If Found = True Then
                        Found = False
                        WriterFile.WriteLine("")
                        ' Each part is either empty or ends in "; ", and the last two characters
                        ' are cut: TopLine "1200" with Ma "5.3; " and Zone "N12; " gives "1200 -
                        ' 5.3; N12".
                        Junk = Trim(TopLine) & " - " & Ma & Age & Zone & Event1 & Formation & TopComm & Comm
                        Pos = Len(Junk)
                        Junk = Junk.Substring(0, Pos - 2)
                        WriterFile.WriteLine(Junk)
                        ' Bath holds the last bathymetry value met in this block.
                        If chkBath.Checked And Trim(Bath) <> "" Then
                            If Trim(Bath) <> "" Then
                                WriterFile.WriteLine("Bathymetry: " & Bath)
                            End If
                        End If
                        If chkImpFirstOcc.Checked And Trim(ImpFirstOcc) <> "" Then
                            ' Cuts the trailing ", " left by the accumulation, so "A, B, " becomes
                            ' "A, B".
                            Pos = Len(ImpFirstOcc)
                            ImpFirstOcc = ImpFirstOcc.Substring(0, Pos - 2)
                            WriterFile.WriteLine("Important First Occurrence: " & ImpFirstOcc)
                        End If
                        If chkSignifReocc.Checked And Trim(SignifReocc) <> "" Then
                            Pos = Len(SignifReocc)
                            SignifReocc = SignifReocc.Substring(0, Pos - 2)
                            WriterFile.WriteLine("Significant Reoccurrence: " & SignifReocc)
                        End If
                        If chkBathMarkers.Checked And Trim(BathMarkers) <> "" Then
                            Pos = Len(BathMarkers)
                            BathMarkers = BathMarkers.Substring(0, Pos - 2)
                            WriterFile.WriteLine("Bathymetry Markers: " & BathMarkers)
                        End If
                    End If
                End If
                ' The per-sample fields are reset here so one sample's values are not joined
                ' into the next sample's line, and the spec counts start again for each sample.
                For i = 1 To 20
                    Formations(i) = ""
                    Zones(i) = ""
                    Ages(i) = ""
                    VariableFormation(i) = ""
                Next
                TopLine = ""
                TopComm = ""
                Zone = ""
                Event1 = ""
                Age = ""
                Formation = ""
                Ma = ""
                Comm = ""
                Bath = ""
                ImpFirstOcc = ""
                SignifReocc = ""
                FirmSpecCount = 0
                ZoneSpecCount = 0
                AgeSpecCount = 0
                BathMarkers = ""
            End If
        Loop
        ' Two blank lines separate the combined lines, or the header, from the category sections.
        WriterFile.WriteLine("")
        WriterFile.WriteLine("")
        ' Each category heading is written only when it has entries, and each section is followed
        ' by two blank lines.
        If radSeparate.Checked Then
            If TopCommCount > 0 Then
                WriterFile.WriteLine("Stratigraphic Tops & Comments")
                For i = 0 To TopCommCount - 1
                    Pos = Len(TopComms(i))
                    WriterFile.WriteLine(TopComms(i).Substring(0, Pos - 2))
                Next
                WriterFile.WriteLine("")
                WriterFile.WriteLine("")
            End If
            If SecCommCount > 0 Then
                WriterFile.WriteLine("Secondary Comments")
                For i = 0 To SecCommCount - 1
                    Pos = Len(SecComm(i))
                    WriterFile.WriteLine(SecComm(i).Substring(0, Pos - 2))
                Next
                WriterFile.WriteLine("")
                WriterFile.WriteLine("")
            End If
            If AgeCount > 0 Then
                WriterFile.WriteLine("Age")
                For i = 0 To AgeCount - 1
                    Pos = Len(AgeList(i))
                    WriterFile.WriteLine(AgeList(i).Substring(0, Pos - 2))
                Next
                WriterFile.WriteLine("")
                WriterFile.WriteLine("")
            End If
            If MaCount > 0 Then
                WriterFile.WriteLine("Ma")
                For i = 0 To MaCount - 1
                    Pos = Len(Mas(i))
                    WriterFile.WriteLine(Mas(i).Substring(0, Pos - 2))
                Next
                WriterFile.WriteLine("")
                WriterFile.WriteLine("")
            End If
            If ZoneCount > 0 Then
                WriterFile.WriteLine("Zone")
                For i = 0 To ZoneCount - 1
                    Pos = Len(ZoneList(i))
                    WriterFile.WriteLine(ZoneList(i).Substring(0, Pos - 2))
                Next
                WriterFile.WriteLine("")
                WriterFile.WriteLine("")
            End If
            If EventCount > 0 Then
                WriterFile.WriteLine("Event")
                For i = 0 To EventCount - 1
                    Pos = Len(Events(i))
                    WriterFile.WriteLine(Events(i).Substring(0, Pos - 2))
                Next
                WriterFile.WriteLine("")
                WriterFile.WriteLine("")
            End If
            If FormCount > 0 Then
                WriterFile.WriteLine("Formation")
                For i = 0 To FormCount - 1
                    Pos = Len(FormationList(i))
                    WriterFile.WriteLine(FormationList(i).Substring(0, Pos - 2))
                Next
                WriterFile.WriteLine("")
                WriterFile.WriteLine("")
            End If
            ' The first bathymetry entry is always written, then an entry only when its value
            ' differs from the one before; values "Shelf", "Shelf", "Slope" at tops A, B, C give
            ' "A - Shelf" and "C - Slope".
            If chkBath.Checked Then
                WriterFile.WriteLine("Paleobathymetry")
                WriterFile.WriteLine(BathymetryChange(0) & " - " & Bathymetrys(0))
                For i = 1 To BathymetryCount - 1
                    If Bathymetrys(i) <> Bathymetrys(i - 1) Then
                        WriterFile.WriteLine(BathymetryChange(i) & " - " & Bathymetrys(i))
                    End If
                Next
            End If
        End If
        ReaderFile.Close()
        WriterFile.Close()
        ' The path is wrapped in quotes so that a BugWinDir containing spaces reaches Notepad as
        ' one argument.
        System.Diagnostics.Process.Start("notepad.exe", """" & BugWinDir & "\" & OutputFile & """")
        ' Leaving here keeps the normal path from running into the error handler below.
        Exit Sub
ErrorHandler:
        MsgBox("Error creating Summary. " & Err.Number & " - " & ErrorToString(Err.Number), vbOKOnly)
        ' Closing both streams frees the project and summary files so that a later attempt can
        ' open them again.
        If ReaderFile IsNot Nothing Then ReaderFile.Close()
        If WriterFile IsNot Nothing Then WriterFile.Close()
    End Sub

    ''' <summary>
    ''' Turns on ten of the option boxes; chkBathMarkers and the two radio buttons are left as they
    ''' are.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        chkAge.Checked = True
        chkBath.Checked = True
        chkFormation.Checked = True
        chkImpFirstOcc.Checked = True
        chkSignifReocc.Checked = True
        chkTopComment.Checked = True
        chkSecondaryComment.Checked = True
        chkZone.Checked = True
        chkMa.Checked = True
        chkEvent.Checked = True
    End Sub

    ''' <summary>
    ''' Writes twelve lines of "True" or "False", one per control. ReadCheckValues reads them back
    ''' by position, so both lists must stay in the same order.
    ''' </summary>
    Public Sub WriteSettings()
        Dim SettingsFile As StreamWriter
        On Error GoTo ErrorHandler
        SettingsFile = New StreamWriter(BugWinDir & "\SummarySettings.txt")
        SettingsFile.WriteLine(chkMa.Checked)
        SettingsFile.WriteLine(chkAge.Checked)
        SettingsFile.WriteLine(chkZone.Checked)
        SettingsFile.WriteLine(chkTopComment.Checked)
        SettingsFile.WriteLine(chkSecondaryComment.Checked)
        SettingsFile.WriteLine(chkImpFirstOcc.Checked)
        SettingsFile.WriteLine(chkSignifReocc.Checked)
        SettingsFile.WriteLine(chkFormation.Checked)
        SettingsFile.WriteLine(chkBath.Checked)
        SettingsFile.WriteLine(radCombined.Checked)
        SettingsFile.WriteLine(radSeparate.Checked)
        SettingsFile.WriteLine(chkBathMarkers.Checked)
        SettingsFile.Close()
        Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " - Writing Settings - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Each line is converted to Boolean when assigned to Checked. Peek is checked only before each
    ''' pass of twelve reads, so a file cut short or holding a value that does not convert raises an
    ''' error that goes to ErrorHandler, which does nothing, leaving the later controls unchanged.
    ''' </summary>
    Public Sub ReadCheckValues()
        Dim readerFile As StreamReader
        Dim inputString As String
        On Error GoTo ErrorHandler
        ' Without a settings file the controls keep their designer defaults.
        If System.IO.File.Exists(BugWinDir & "\SummarySettings.txt") = True Then
            readerFile = New StreamReader(BugWinDir & "\SummarySettings.txt")
            Do While (readerFile.Peek() <> -1)
                inputString = readerFile.ReadLine()
                chkMa.Checked = inputString
                inputString = readerFile.ReadLine()
                chkAge.Checked = inputString
                inputString = readerFile.ReadLine()
                chkZone.Checked = inputString
                inputString = readerFile.ReadLine()
                chkTopComment.Checked = inputString
                inputString = readerFile.ReadLine()
                chkSecondaryComment.Checked = inputString
                inputString = readerFile.ReadLine()
                chkImpFirstOcc.Checked = inputString
                inputString = readerFile.ReadLine()
                chkSignifReocc.Checked = inputString
                inputString = readerFile.ReadLine()
                chkFormation.Checked = inputString
                inputString = readerFile.ReadLine()
                chkBath.Checked = inputString
                inputString = readerFile.ReadLine()
                radCombined.Checked = inputString
                inputString = readerFile.ReadLine()
                radSeparate.Checked = inputString
                inputString = readerFile.ReadLine()
                chkBathMarkers.Checked = inputString
            Loop
            readerFile.Close()
        End If
ErrorHandler:
    End Sub

    Private Sub frmSummary_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Restores the saved options before the form is shown, so the user sees the choices from
        ' the last summary run.
        ReadCheckValues()
    End Sub
End Class
