''' <summary>
''' Drives the program's export and conversion commands end to end against a fresh data folder and
''' checks the files they leave behind. Each test seeds the folder and starts the main window. Where
''' a dialog is involved, it registers with WhenShown what to do on that dialog before the menu
''' click in Run opens it, then reads the written file, often the one NotepadFile reports. The
''' project named by Project holds samples 1000 and 1030; tests append further samples to it, and
''' Prefix is the stem every derived file name is built from. Each test ends by asserting that no
''' message box was raised.
''' </summary>
Public Class ExportTests
    Const Project = "Crazy Cat MC 999 TX1 ST2.bwd"
    Const Prefix = "Crazy Cat MC 999 TX1 ST2"

    <Fact>
    Public Sub CommaDelimitedFileIsWrittenAndViewed()
        Dim Folder = NewDataFolder()
        ' Lines shorter than 7 characters, as the program writes them, are read past.
        File.AppendAllLines(Path.Combine(Folder, Project), {"@1060", "! NN5", "Ma: 12", "=Coccolithus pelagicus                     [    3]  0200000000", "Total Abundance:                           [    3]", "..."})
        Dim Main = Start()
        Run(Sub() Main.CreateCommaDelimitedFileToolStripMenuItem.PerformClick())
        ' The CSV takes the project's name with its .bwd extension swapped for .CSV; GetFullPath
        ' brings whatever path form NotepadFile returns to a full path before comparing.
        Assert.Equal(Path.Combine(Folder, Prefix & ".CSV"), Path.GetFullPath(NotepadFile()))
        ' Only the first six lines are checked: title, blank line, column heads and the three
        ' samples. The appended 1060 record yields 1060,,,3,,,,, because its only count, 3, lands
        ' under Coccolithus pelagicus and the other eight fields stay empty. Splitting on both
        ' CRLF and LF keeps the check independent of the line ending written.
        Assert.Equal({"BugWin 2016 Data file: " & Project, "",
                      "Depth1,Depth2,Paleont,Coccolithus pelagicus,Cyclicargolithus floridanus,Discoaster brouweri,Sphenolithus heteromorphus,Reworked Cretaceous,Discoaster hamatus",
                      "1000,,,12,8,5,3,2,", "1030,,,10,6,,4,,1", "1060,,,3,,,,,"}, File.ReadAllText(Path.Combine(Folder, Prefix & ".CSV")).Split({vbCrLf, vbLf}, StringSplitOptions.None).Take(6))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The text summary lists the chosen items; its check boxes are saved and read back.</summary>
    <Fact>
    Public Sub TextSummaryIsWrittenAndKeepsItsChoices()
        Dim Folder = NewDataFolder()
        ' 22 zone spec lines in all, more than one sample may hold.
        For Each Depth In {"1060", "1090"}
            ' Each depth gets a formation line, a bathymetry marker line starting with e, eleven
            ' zone lines and the record terminator.
            File.AppendAllLines(Path.Combine(Folder, Project), {"@" & Depth, "Formation: Oakville", "e Uvigerina peregrina"}.Concat(Enumerable.Repeat("\ NN6", 11)).Concat({"..."}))
        Next
        ' The bathymetry markers box is hidden; only saved settings tick it.
        File.WriteAllLines(Path.Combine(Folder, "SummarySettings.txt"), Enumerable.Repeat("True", 10).Concat({"False", "True"}))
        Dim Main = Start()
        Dim SelectedAll As Boolean
        ' The handler selects everything with Button1, which is confirmed through chkMa and
        ' chkEvent, then unticks bathymetry before creating the summary and closing the form.
        WhenShown("frmSummary", Sub(F)
                                    Dim S = CType(F, frmSummary)
                                    S.Button1.PerformClick()
                                    SelectedAll = S.chkMa.Checked And S.chkEvent.Checked
                                    S.chkBath.Checked = False
                                    S.cmdCreateSummary.PerformClick()
                                    S.Close()
                                End Sub)
        Run(Sub() Main.ProjectSummaryToolStripMenuItem.PerformClick())
        Assert.Equal(Path.Combine(Folder, Prefix & ".sum"), Path.GetFullPath(NotepadFile()))
        Dim Summary = Lines(Prefix & ".sum")
        Assert.Equal("Prospect:         Crazy Cat", Summary(0))
        Assert.Contains(Summary, Function(L) L.Contains("NN5"))
        Assert.Contains(Summary, Function(L) L.Contains("Middle Miocene"))
        ' With the default arrangement each depth is paired with its formation on one line, as in
        ' 1060 - Oakville.
        Assert.Contains("1060 - Oakville", Summary)
        Assert.Contains("Bathymetry Markers: Uvigerina peregrina", Summary)
        Assert.True(SelectedAll)

        ' Restart and a new Start begin a second session, so the ticks seen next can only come
        ' from what the first session saved.
        Restart()
        Main = Start()
        Dim Kept As Boolean() = Nothing
        WhenShown("frmSummary", Sub(F)
                                    Dim S = CType(F, frmSummary)
                                    Kept = {S.chkZone.Checked, S.chkBath.Checked}
                                    S.chkTopComment.Checked = False
                                    S.cmdCreateSummary.PerformClick()
                                    S.Close()
                                End Sub)
        Run(Sub() Main.ProjectSummaryToolStripMenuItem.PerformClick())
        NotepadFile()
        ' The second session read back the first session's ticks: zone still ticked, and
        ' bathymetry still unticked as it was left above.
        Assert.Equal({True, False}, Kept)
        ' Unticked, the top comment ("! Middle Miocene") is left out; the age stays.
        Assert.Contains("1030 - Middle Miocene; NN5", Lines(Prefix & ".sum").Select(Function(L) L.TrimEnd("; ".ToCharArray())))

        ' A third run in the same session: radSeparate lists formations under their own Formation
        ' heading, one depth per line.
        WhenShown("frmSummary", Sub(F)
                                    CType(F, frmSummary).radSeparate.Checked = True
                                    CType(F, frmSummary).cmdCreateSummary.PerformClick()
                                    F.Close()
                                End Sub)
        Run(Sub() Main.ProjectSummaryToolStripMenuItem.PerformClick())
        NotepadFile()
        ' SkipWhile finds the heading; Take(3) checks it and the two appended depths that carry a
        ' formation.
        Assert.Equal({"Formation", "1060 - Oakville", "1090 - Oakville"}, Lines(Prefix & ".sum").SkipWhile(Function(L) L <> "Formation").Take(3))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ProjectTaxaListIsSaved()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        WhenShown("frmProjectTaxa", Sub(F)
                                        CType(F, frmProjectTaxa).Button1.PerformClick()
                                        F.Close()
                                    End Sub)
        Run(Sub() Main.ProjectTaxaToolStripMenuItem.PerformClick())
        ' The list goes to a fixed file name in the data folder, not to one built from the project
        ' name.
        Assert.Equal(Path.Combine(Folder, "Project Taxa.txt"), Path.GetFullPath(NotepadFile()))
        ' The taxa are expected in alphabetical order, unlike the project's own column order in
        ' the CSV heading; lines are trimmed so padding plays no part in the check.
        Assert.Equal({"Coccolithus pelagicus", "Cyclicargolithus floridanus", "Discoaster brouweri", "Discoaster hamatus", "Reworked Cretaceous", "Sphenolithus heteromorphus"},
                     Lines("Project Taxa.txt").Select(Function(L) L.Trim()))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ProjectIsExportedToWord()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        Dim Label As String = ""
        ' Label1 is read after the export click, when it reports the saved document's name and
        ' folder.
        WhenShown("frmExportWord", Sub(F)
                                       Dim W = CType(F, frmExportWord)
                                       W.cmdExportNow.PerformClick()
                                       Label = W.Label1.Text
                                       W.cmdQuit.PerformClick()
                                   End Sub)
        Run(Sub() Main.ExportToMSWordToolStripMenuItem.PerformClick())
        Assert.Equal(Prefix & ".doc is saved in " & Folder, Label)
        Dim Document = Lines(Prefix & ".doc")
        ' The first line holds the prefix followed by a single space.
        Assert.Equal(Prefix & " ", Document(0))
        Assert.Contains("1000", Document)
        Assert.Contains("Biostrat Comment: Middle Miocene", Document)
        ' Sample lines keep the project layout: the taxon padded to 43 characters, then its count
        ' right-aligned in a five-wide bracket.
        Assert.Contains("Coccolithus pelagicus".PadRight(43) & "[   12]", Document)

        ' A second export in the session makes its own document, with the project once.
        WhenShown("frmExportWord", Sub(F)
                                       CType(F, frmExportWord).cmdExportNow.PerformClick()
                                       CType(F, frmExportWord).cmdQuit.PerformClick()
                                   End Sub)
        Run(Sub() Main.ExportToMSWordToolStripMenuItem.PerformClick())
        ' Identical lines mean the second export replaced the document instead of adding the
        ' project to it again.
        Assert.Equal(Document, Lines(Prefix & ".doc"))

        ' Closed by its close box, the form quits Word as Quit does.
        Dim Closed As frmExportWord = Nothing
        WhenShown("frmExportWord", Sub(F)
                                       Closed = CType(F, frmExportWord)
                                       F.Close()
                                   End Sub)
        Run(Sub() Main.ExportToMSWordToolStripMenuItem.PerformClick())
        ' objWord is private, so reflection reads it from the closed form; a Nothing value means
        ' the form let go of it on closing.
        Assert.Null(GetType(frmExportWord).GetField("objWord", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Closed))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' A DEX file's discipline is found, its long names get short ones saved in the lookup file,
    ''' another discipline is eliminated, and the chosen one is converted to "prefix N.BWD".
    ''' </summary>
    <Fact>
    Public Sub DexFileIsConverted()
        Dim Folder = NewDataFolder()
        Dim LongName = "Helicosphaera ampliaperta var. magna Bramlette"
        ' Two samples: 1230 under discipline N, with one long name and a species comment, and 1260
        ' under discipline M; the comment section belongs to 1230 under N.
        File.WriteAllLines(Path.Combine(Folder, "WELL12.DEX"), {
            "[HEADER]", "Client = Example Oil", "", "Well Name = Well 12", "Date = 2026-12-01", "Discipline = N", "",
            "[SAMPLE 1230 CU]", "Type = Cuttings", "Discipline = N", "  Analyst : A. Smith",
            "Species = Coccolithus pelagicus", "  Code = 0200000000", "  Species count = 12",
            "Species = " & LongName, "  Code = 0200000000", "  Sp Comment = broken", "  Species count = 3", "",
            "[SAMPLE 1260 CU]", "Type = Cuttings", "Discipline = M", "Species = Globigerina bulloides", "  Code = 0300000000", "  Species count = 5", "",
            "[BIOSTRATIGRAPHIC COMMENT 1230 CU]", "Discipline = N", "Comment = Top NN5"})
        Dim Main = Start()
        ' The answer queued here serves the browse click inside the handler below.
        AnswerFileDialog(Path.Combine(Folder, "WELL12.DEX"))
        WhenShown("frmDEX_2_BWD", Sub(F)
                                      Dim D = CType(F, frmDEX_2_BWD)
                                      D.cmdBrowseDex.PerformClick()
                                      ' Once the file is read, the nanno choice is enabled because
                                      ' the file names discipline N; checking it lists the long
                                      ' name as the grid's first row.
                                      Assert.True(D.radNanno.Enabled)
                                      D.radNanno.Checked = True
                                      Assert.Equal(LongName, D.dgvLongNames.Rows(0).Cells(1).Value)
                                      ' Column 3 receives the short name; cmdSaveGrid then writes
                                      ' the pair to the lookup file.
                                      D.dgvLongNames.Rows(0).Cells(3).Value = "Helicosphaera ampliaperta magna"
                                      D.cmdSaveGrid.PerformClick()
                                      ' Elimination comes before conversion, so sample 1260 never
                                      ' reaches the output.
                                      D.txtDisciplineToEliminate.Text = "M"
                                      D.cmdEliminateDiscipline.PerformClick()
                                      D.cmdConvertNow.PerformClick()
                                      D.Close()
                                  End Sub)
        Run(Sub() Main.ImportFromDEXSbugsToolStripMenuItem.PerformClick())
        ' The output name is the DEX file's stem, a space, the chosen discipline letter and .BWD.
        Assert.Equal(Path.Combine(Folder, "WELL12 N.BWD"), Path.GetFullPath(NotepadFile()))
        ' The lookup line is the long name padded to 60 characters followed by the short name
        ' padded to 40.
        Assert.Equal({LongName.PadRight(60) & "Helicosphaera ampliaperta magna".PadRight(40)}, Lines("Nanno Long_Short Names.txt"))
        ' OutDEXtemp.txt holds the DEX text left after elimination: the M species is gone and the
        ' N species remains.
        Assert.DoesNotContain("Species = Globigerina bulloides", Lines("OutDEXtemp.txt"))
        Assert.Contains("Species = Coccolithus pelagicus", Lines("OutDEXtemp.txt"))
        Dim Converted = Lines("WELL12 N.BWD")
        ' The header's client line lands third in the converted file.
        Assert.Equal("Client = Example Oil", Converted(2))
        ' Trace for 1230: the comment section becomes the ! line, Analyst becomes Paleontologist,
        ' and Type becomes Sample Type. Each species is renamed through the lookup, with its count
        ' left-aligned in the bracket as [12   ], unlike the right-aligned counts elsewhere. Sp
        ' Comment becomes a * line after the short name.
        Assert.Equal({"@1230", "! Top NN5", "Paleontologist:  A. Smith", "Sample Type: Cuttings",
                      "=Coccolithus pelagicus                     [12   ]  0200000000",
                      "=Helicosphaera ampliaperta magna           [3    ]  0200000000",
                      "* Helicosphaera ampliaperta magna- broken", "..."},
                     Converted.SkipWhile(Function(L) L <> "@1230").Select(Function(L) L.TrimEnd()))
        ' The file is found by a lower-case *.bwd pattern despite its upper-case extension.
        Run(Sub() Assert.Contains("WELL12 N.BWD", GetFilesAnyCase(Folder, "*.bwd").Select(Function(N) Path.GetFileName(N))))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>TVDs come from a LAS file (exact depths) or a directional survey (interpolated) and are written after each depth line; a second run changes nothing.</summary>
    <Fact>
    Public Sub TvdDepthsAreAddedFromLasAndSurveyFiles()
        Dim Folder = NewDataFolder()
        File.WriteAllLines(Path.Combine(Folder, "well.las"), {"~Version information", " VERS.   2.0 :", "~A  DEPT      TVD"}.Concat(
            Enumerable.Range(0, 20).Select(Function(I) (900 + I * 10).ToString("0.000").PadLeft(13) & (890 + I * 9.5).ToString("0.000").PadLeft(13))))
        File.WriteAllLines(Path.Combine(Folder, "well.tvd"), {"MD            TVD"}.Concat(
            Enumerable.Range(0, 12).Select(Function(I) (800 + I * 100).ToString("0.0").PadLeft(12) & (790 + I * 90).ToString("0.0").PadLeft(12))))
        ' Read before any rewrite, so the expected file can be built from it below.
        Dim Before = Lines(Project)
        Dim Main = Start()
        Dim FromLas As String() = Nothing, FromSurvey As String() = Nothing
        WhenShown("FrmImportTVD", Sub(F)
                                      Dim T = CType(F, FrmImportTVD)
                                      T.RadLAS_TVD.Checked = True
                                      T.txtTVDFile.Text = Path.Combine(Folder, "well.las")
                                      T.CmdLoadTVD.PerformClick()
                                      FromLas = {CStr(T.DgvMD_TVD.Rows(0).Cells(1).Value), CStr(T.DgvMD_TVD.Rows(1).Cells(1).Value)}
                                      T.RadBut_DirSurvey.Checked = True
                                      T.txtTVDFile.Text = Path.Combine(Folder, "well.tvd")
                                      T.CmdLoadTVD.PerformClick()
                                      FromSurvey = {CStr(T.DgvMD_TVD.Rows(0).Cells(1).Value), CStr(T.DgvMD_TVD.Rows(1).Cells(1).Value)}
                                      ' Two rewrites in a row; the final check proves the second
                                      ' inserts nothing more. The survey values, loaded last, are
                                      ' the ones written.
                                      T.CmdRewriteBWD.PerformClick()
                                      T.CmdRewriteBWD.PerformClick()
                                      T.Button1.PerformClick()
                                  End Sub)
        Run(Sub() Main.AddTVDDepthsToBWDToolStripMenuItem.PerformClick())
        ' LAS depths match exactly: 1000 is I = 10, so 890 + 95 = 985; 1030 is I = 13, so 890 +
        ' 123.5 = 1013.5.
        Assert.Equal({"985", "1013.5"}, FromLas)
        ' Survey: 1000 is a station, so 790 + 180 = 970; 1030 lies 30% of the way from 1000 (970)
        ' to 1100 (1060), so 970 + 0.3 × 90 = 997.
        Assert.Equal({"970", "997"}, FromSurvey)
        ' Expected file: the original with blank lines dropped and one TVD line after each of
        ' @1000 and @1030.
        Assert.Equal(Before.Where(Function(L) L.Trim() <> "").SelectMany(Function(L) If(L = "@1000", {L, "TVD: 970"}, If(L = "@1030", {L, "TVD: 997"}, {L}))), Lines(Project))

        ' Opened again, after the comma delimited file, the grid lists the project's two depths once (and two spare rows).
        Run(Sub() Main.CreateCommaDelimitedFileToolStripMenuItem.PerformClick())
        NotepadFile()
        Dim Rows As Integer
        WhenShown("FrmImportTVD", Sub(F)
                                      Dim T = CType(F, FrmImportTVD)
                                      T.RadBut_DirSurvey.Checked = True
                                      T.txtTVDFile.Text = Path.Combine(Folder, "well.tvd")
                                      T.CmdLoadTVD.PerformClick()
                                      Rows = T.DgvMD_TVD.RowCount
                                      T.Button1.PerformClick()
                                  End Sub)
        Run(Sub() Main.AddTVDDepthsToBWDToolStripMenuItem.PerformClick())
        ' The project's two depths plus the two spare rows.
        Assert.Equal(2 + 2, Rows)

        ' With 1501 samples, as many as the list holds, each is listed.
        File.AppendAllLines(Path.Combine(Folder, Project), Enumerable.Range(2000, 1499).SelectMany(Function(I) {"@" & I, "..."}))
        WhenShown("FrmImportTVD", Sub(F)
                                      Rows = CType(F, FrmImportTVD).DgvMD_TVD.RowCount
                                      CType(F, FrmImportTVD).Button1.PerformClick()
                                  End Sub)
        Run(Sub() Main.AddTVDDepthsToBWDToolStripMenuItem.PerformClick())
        Assert.Equal(1501 + 2, Rows)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DenAndDefFilesAreRenamedToBwd()
        Dim Folder = NewDataFolder()
        ' The contents differ so each renamed file can be traced to its source; the extensions
        ' differ in case, .DEN and .def.
        File.WriteAllText(Path.Combine(Folder, "Old Well.DEN"), "nanno")
        File.WriteAllText(Path.Combine(Folder, "Other Well.def"), "foram")
        Dim Main = Start()
        WhenShown("frmRenameDEN", Sub(F)
                                      Assert.Equal({"Old Well.DEN", "Other Well.def"}, CType(F, frmRenameDEN).listboxAll_DEN_files.Items.Cast(Of String))
                                      CType(F, frmRenameDEN).Button1.PerformClick()
                                  End Sub)
        Run(Sub() Main.RenameDENDEFToBWDToolStripMenuItem.PerformClick())
        ' Both extensions become upper-case .BWD with contents untouched, and the old name no
        ' longer exists.
        Assert.Equal("nanno", File.ReadAllText(Path.Combine(Folder, "Old Well.BWD")))
        Assert.Equal("foram", File.ReadAllText(Path.Combine(Folder, "Other Well.BWD")))
        Assert.False(File.Exists(Path.Combine(Folder, "Old Well.DEN")))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Split _coarse and _fine records of one depth become one record with summed counts; other records are kept.</summary>
    <Fact>
    Public Sub SplitSamplesAreCombined()
        Dim Folder = NewDataFolder()
        Dim Before = Lines(Project)
        ' Two halves of depth 1060, each with its own counts and total.
        File.AppendAllLines(Path.Combine(Folder, Project), {
            "@1060_coarse", "Zone: NN5", "=Coccolithus pelagicus                     [    4]  0200000000", "=Discoaster brouweri                       [    1]  0200000000",
            "Total Abundance:                           [    5]", "...",
            "@1060_fine", "Zone: NN5", "=Coccolithus pelagicus                     [    6]  0200000000", "=Sphenolithus heteromorphus                [    2]  2200000000",
            "Total Abundance:                           [    8]", "..."})
        Dim Main = Start()
        Run(Sub() Main.CombineSplitForamSamplesToolStripMenuItem.PerformClick())
        ' Output goes to a separate _combined.bwd; lines are right-trimmed so trailing padding is
        ' ignored.
        Dim Combined = Lines(Prefix & "_combined.bwd").Select(Function(L) L.TrimEnd()).ToArray()
        ' Records other than the split ones come through unchanged: the original's non-blank lines
        ' from the eleventh on are compared with the combined file's lines from the twelfth on, so
        ' the two files differ by one line at their start.
        Assert.Equal(Before.Where(Function(L) L.Trim() <> "").Skip(10), Combined.Skip(11).Take(Before.Length - 12))
        ' Trace: Coccolithus pelagicus 4 + 6 = 10; Discoaster brouweri appears only in coarse, 1;
        ' Sphenolithus heteromorphus appears only in fine, 2, and keeps its own code 2200000000;
        ' total 5 + 8 = 13. The depth loses its suffix and the shared zone line appears once.
        Assert.Equal({"@1060", "Zone: NN5",
                      "=Coccolithus pelagicus                     [   10]  0200000000",
                      "=Discoaster brouweri                       [    1]  0200000000",
                      "=Sphenolithus heteromorphus                [    2]  2200000000",
                      "Total Abundance:                           [   13]", "..."}, Combined.SkipWhile(Function(L) L <> "@1060"))
        Assert.Empty(Messages)
    End Sub
End Class
