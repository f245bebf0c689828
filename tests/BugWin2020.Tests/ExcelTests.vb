''' <summary>
''' Drives the program's Excel features through its own forms and checks what they produce: the
''' Quick Excel load of a project's samples, the import of an .xlsx workbook as a new .BWD project,
''' and the Excel project summary. Each test calls NewDataFolder and starts the main form, and most
''' append sample records to the example data file first. It registers a WhenShown handler for each
''' dialog before the menu click that opens it, and that handler fills in the dialog and presses its
''' buttons. Results are read from the sheet window's rows, from written files and from Messages,
''' and two tests restart the program to see saved choices come back.
''' </summary>
Public Class ExcelTests

    ''' <summary>
    ''' Goes through the My.Forms default instance rather than the form handed to a shown handler,
    ''' so every setup lambda and button click below uses one reference.
    ''' </summary>
    Private Shared Function QuikXL() As frmQuikXL
        Return BugWin_2020.My.MyProject.Forms.frmQuikXL
    End Function

    ''' <summary>Runs Quick Excel Data Load from the Data menu with the form set up as given, and returns the sheet's window.</summary>
    Private Shared Function QuickLoad(ByVal Main As Form1, ByVal SetUp As Action) As DataGridView
        ' The handler has to be registered before the menu click that opens the form. It applies
        ' the caller's choices, loads the sheet with them and then quits, so the dialog does not
        ' stay open after the load.
        WhenShown("frmQuikXL", Sub(F)
                                   SetUp()
                                   QuikXL.cmdLoadXL.PerformClick()
                                   QuikXL.cmdQuit.PerformClick()
                               End Sub)
        Run(Sub() Main.QuickExcelDataLoadToolStripMenuItem.PerformClick())
        ' Read only after Run, so the returned grid is the one the load just filled.
        Return ExcelWindow()
    End Function

    <Fact>
    Public Sub QuickExcelLoadWritesEveryColumn()
        Dim Folder = NewDataFolder()
        ' The last record has lost its closing "..." line.
        File.AppendAllLines(Path.Combine(Folder, "Crazy Cat MC 999 TX1 ST2.bwd"), {"@1060", "Core: 3", "Section: 2", "Interval 1: 10", "Interval 2: 12", "Sample Type: Core",
                                                                                   "=Coccolithus pelagicus                     [    1]  0200000000", "Total Abundance:                           [    1]"})
        Dim Main = Start()
        ' Names the first custom group "Index taxa" and saves it as a default, so the Quick Excel
        ' form has a group to offer in cboCustomGroup1.
        WhenShown("frmSetup", Sub(F)
                                  CType(F, frmSetup).dgvGroups.Rows(0).SetValues("Index taxa", "12")
                                  CType(F, frmSetup).butOK_SaveDefaults.PerformClick()
                              End Sub)
        Run(Sub() Main.SetupToolStripMenuItem.PerformClick())
        ' With every box ticked, custom group 1 becomes the Index taxa column and custom field 1
        ' gets the title Zone.
        Dim Sheet = QuickLoad(Main, Sub()
                                        QuikXL.cmdCheckAll.PerformClick()
                                        QuikXL.cboCustomGroup1.SelectedItem = "Index taxa"
                                        QuikXL.txtCustomField1.Text = "Zone"
                                    End Sub)
        ' Header row 3 has 38 fixed columns before the taxa. They are the fields, the five custom
        ' groups with the first renamed, five blank custom-field columns (31 to 35), Diversity at
        ' 36 and Cor/Sec/Int at 37, with taxa from column 38 in first-downhole order.
        Assert.Equal({"Top", "Bottom", "Sample Type (Core, Cuttings, etc.)", "Paleontologist I.D.", "Age", "Ma", "Zone", "Event", "Sequence",
                      "Biostrat Comments", "Secondary Comments", "Footnotes", "Lithology", "Paleobathymetry", "Thermal Maturation", "Sample Status",
                      "Sample Preservation", "Sample Quality", "Sample Size", "Scale Factor", "Time spent on sample", "Total Abundance", "Total Planktic",
                      "Total Benthic (combine 1 and 3 above)", "Total Arenaceous Benthic", "Total Calcreous Benthic", "Index taxa", "Custom Group 2",
                      "Custom Group 3", "Custom Group 4", "Custom Group 5", "", "", "", "", "", "Diversity", "Cor/Sec/Int",
                      "Coccolithus pelagicus", "Cyclicargolithus floridanus", "Discoaster brouweri", "Sphenolithus heteromorphus", "Reworked Cretaceous", "Discoaster hamatus"},
                     ExcelRow(Sheet, 3))
        ' The custom field's title goes in row 2 above column 31, the first blank column, and each
        ' sample's value for it lands below.
        Assert.Equal("Zone", ExcelRow(Sheet, 2)(31))
        ' Row 2 also carries each taxon's Type ID, in the same column order as the names in row 3.
        Assert.Equal({"0200000000", "0200000000", "0200000000", "2200000000", "0000000000", "1200000000"}, ExcelRow(Sheet, 2).Skip(38))
        Dim Sample1000 = ExcelRow(Sheet, 4)
        Dim Sample1030 = ExcelRow(Sheet, 5)
        ' Samples follow from row 4 in file order. Sample 1000 has a single depth, so its Bottom
        ' cell is empty.
        Assert.Equal({"1000", "", "Ditch Cuttings"}, Sample1000.Take(3))
        Assert.Equal({"Middle Miocene", "", "NN5"}, Sample1030.Skip(4).Take(3))
        Assert.Equal("60% Shale,40% Sand,", Sample1000(12))
        Assert.Equal("10 g", Sample1000(18))
        ' Columns 21 to 26 hold the five totals and the Index taxa column, which is 0 for 1000 and
        ' 1 for 1030.
        Assert.Equal({"28", "25", "0", "0", "0", "0"}, Sample1000.Skip(21).Take(6))
        Assert.Equal({"21", "16", "0", "0", "0", "1"}, Sample1030.Skip(21).Take(6))
        Assert.Equal("NN5", Sample1030(31))
        Assert.Equal({"4", "4"}, {Sample1000(36), Sample1030(36)})
        ' Reworked Cretaceous is left out of the total and the diversity. For 1000 the expected
        ' values are 12+8+5+3 = 28 and four non-zero taxa, and the Reworked count of 2 is not
        ' included in either.
        Assert.Equal({"12", "8", "5", "3", "2", "0"}, Sample1000.Skip(38))
        ' For 1030 the same rule gives 10+6+0+4+1 = 21 and four non-zero taxa. Row 6 is the
        ' appended 1060 record, which is loaded although its closing line is missing.
        Assert.Equal({"10", "6", "0", "4", "0", "1"}, Sample1030.Skip(38))
        ' The Core line is read, not the "Sample Type: Core" line.
        Assert.Equal({"1060", "3 - 2, 10 - 12"}, {ExcelRow(Sheet, 6)(0), ExcelRow(Sheet, 6)(37)})

        ' Opened again, the custom group lists offer each group once.
        Dim Groups As String() = Nothing
        ' The combo items are copied while the form is shown and checked once Run is done, because
        ' the handler quits the form straight away.
        WhenShown("frmQuikXL", Sub(F)
                                   Groups = QuikXL.cboCustomGroup1.Items.Cast(Of String).ToArray()
                                   QuikXL.cmdQuit.PerformClick()
                               End Sub)
        Run(Sub() Main.QuickExcelDataLoadToolStripMenuItem.PerformClick())
        Assert.Equal({"Index taxa"}, Groups)
        ' No message box text was collected at any step of the test.
        Assert.Empty(Messages)
    End Sub
    ''' <summary>Taxa go in first downhole, first uphole, alphabetical or Type ID order.</summary>
    <Fact>
    Public Sub TaxaAreOrderedAsChosen()
        Dim Folder = NewDataFolder()
        ' 1060 is split in two samples, as split samples are written; the last has lost its closing "..." line.
        ' Helicosphaera carteri has no Type ID.
        File.AppendAllLines(Path.Combine(Folder, "Crazy Cat MC 999 TX1 ST2.bwd"), {"@1060_a", "=Calcidiscus leptoporus                    [    3]  0200000000", "=Helicosphaera carteri                     [    2]", "Total Abundance:                           [    5]", "...",
                                                                                   "@1060_b", "=Coccolithus pelagicus                     [    1]  0200000000", "Total Abundance:                           [    1]"})
        Dim Main = Start()
        Dim Orders As New Dictionary(Of String, String())
        ' Each radio button is found by its control name in GroupBox1, and each one runs a full
        ' load. With no other option set here, row 2 from column 2 holds the taxon names.
        For Each Order In {"rad1stDownHole", "rad1stUphole", "radABC", "radGroupByTypeID"}
            Dim Sheet = QuickLoad(Main, Sub() CType(QuikXL.GroupBox1.Controls(Order), RadioButton).Checked = True)
            Orders(Order) = ExcelRow(Sheet, 2).Skip(2).ToArray()
        Next
        Dim Coc = "Coccolithus pelagicus", Cyc = "Cyclicargolithus floridanus", Bro = "Discoaster brouweri", Sph = "Sphenolithus heteromorphus",
            Rew = "Reworked Cretaceous", Ham = "Discoaster hamatus", Cal = "Calcidiscus leptoporus", Hel = "Helicosphaera carteri"
        ' Downhole order lists taxa as first met going down. Sample 1000 gives five, 1030 adds
        ' Discoaster hamatus, and 1060_a adds Calcidiscus and Helicosphaera.
        Assert.Equal({Coc, Cyc, Bro, Sph, Rew, Ham, Cal, Hel}, Orders("rad1stDownHole"))
        ' Uphole order starts at 1060_b, then takes 1060_a's two taxa and then 1030's. Discoaster
        ' brouweri and Reworked Cretaceous come last: their 1030 counts are zero, so they first
        ' count at 1000.
        Assert.Equal({Coc, Cal, Hel, Cyc, Ham, Sph, Bro, Rew}, Orders("rad1stUphole"))
        ' Plain alphabetical order, in which the two Discoaster species sit side by side.
        Assert.Equal({Cal, Coc, Cyc, Bro, Ham, Hel, Rew, Sph}, Orders("radABC"))
        ' Taxa with the same Type ID are gathered at the place of the first in downhole order.
        ' Calcidiscus (0200000000) moves up behind the other 0200000000 taxa, and Helicosphaera,
        ' with no Type ID, ends the list.
        Assert.Equal({Coc, Cyc, Bro, Cal, Sph, Rew, Ham, Hel}, Orders("radGroupByTypeID"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Type ID colours are loaded from the master, saved and read back; the palette shows them; the
    ''' Quick Excel load colours each taxon by its Type ID and gives percentages; its check boxes
    ''' come back at the next start.
    ''' </summary>
    <Fact>
    Public Sub TypeIdColoursPercentagesAndSavedChoices()
        Dim Folder = NewDataFolder()
        ' Helicosphaera carteri has no count in any sample.
        File.AppendAllLines(Path.Combine(Folder, "Crazy Cat MC 999 TX1 ST2.bwd"), {"@1060", "=Helicosphaera carteri                     [     ]  0200000000", "..."})
        ' A snapshot of the data file after the append, used later to show that saving the open
        ' sample writes the same lines back.
        Dim Saved = Lines("Crazy Cat MC 999 TX1 ST2.bwd")
        Dim Main = Start()
        ' Opens sample 1000, so a sample stays open while the Type ID colours are loaded from the
        ' master.
        Run(Sub() Main.cboSamples.SelectedItem = "1000")
        WhenShown("frmQuikXL", Sub(F)
                                   QuikXL.cmdTypeColors.PerformClick()
                                   QuikXL.cmdQuit.PerformClick()
                               End Sub)
        ' Loads the Type IDs from the master and gives the first four rows the numbers 4, 3, 6 and
        ' 15 before saving. Type Colors.txt then lists each ID with its number, in row order.
        WhenShown("frmTypeColors", Sub(F)
                                       Dim T = CType(F, frmTypeColors)
                                       T.cmdLoadFromMaster.PerformClick()
                                       For Each Row In {(0, "4"), (1, "3"), (2, "6"), (3, "15")}
                                           T.dgvTypeColors.Rows(Row.Item1).Cells(1).Value = Row.Item2
                                       Next
                                       T.cmdSave.PerformClick()
                                   End Sub)
        Run(Sub() Main.QuickExcelDataLoadToolStripMenuItem.PerformClick())
        Assert.Equal({"0200000000,4", "1200000000,3", "2200000000,6", "0000000000,15"}, Lines("Type Colors.txt"))
        ' Loading the Type IDs leaves the master as it is, so the open sample is saved with its taxa.
        WhenShown("frmFinalSampleView", Sub(F) CType(F, frmFinalSampleView).cmdContinueSaveClose.PerformClick())
        Run(Sub() Main.ts1butCloseSaveCurrentSample.PerformClick())
        Assert.Equal(Saved, Lines("Crazy Cat MC 999 TX1 ST2.bwd"))

        ' After a restart the saved colours must come from Type Colors.txt. The handler reads row
        ' 2, builds the palette and closes the colour form, and the Quick Excel handler then loads
        ' with chkColorGroups ticked.
        Restart()
        Main = Start()
        Dim Loaded As String() = Nothing
        WhenShown("frmQuikXL", Sub(F)
                                   QuikXL.cmdTypeColors.PerformClick()
                                   QuikXL.chkColorGroups.Checked = True
                                   QuikXL.cmdLoadXL.PerformClick()
                                   QuikXL.cmdQuit.PerformClick()
                               End Sub)
        WhenShown("frmTypeColors", Sub(F)
                                       Dim T = CType(F, frmTypeColors)
                                       Loaded = {T.dgvTypeColors.Rows(2).Cells(0).Value, T.dgvTypeColors.Rows(2).Cells(1).Value}
                                       T.cmdCreatePalette.PerformClick()
                                       T.Close()
                                   End Sub)
        Run(Sub() Main.QuickExcelDataLoadToolStripMenuItem.PerformClick())
        Assert.Equal({"2200000000", "6"}, Loaded)
        Dim Sheet = ExcelWindow()
        ' Type IDs are in row 2 because chkTypeID is ticked, which the next start confirms. The
        ' seventh entry is Helicosphaera with 0200000000: it gets a column though it has no count
        ' in any sample.
        Assert.Equal({"0200000000", "0200000000", "0200000000", "2200000000", "0000000000", "1200000000", "0200000000"}, ExcelRow(Sheet, 2).Skip(2))
        Dim Palette As DataGridView = Nothing
        ' Styles are read inside Run, on the form's thread. Cells of taxa sharing a Type ID get
        ' the same colour, and the one cell checked as Color.Empty has no colour set.
        Run(Sub()
                Assert.Equal(Color.FromArgb(0, 255, 0), Sheet.Rows(3).Cells(2).Style.BackColor)
                Assert.Equal(Color.FromArgb(255, 255, 0), Sheet.Rows(3).Cells(5).Style.BackColor)
                Assert.Equal(Color.FromArgb(255, 0, 0), Sheet.Rows(4).Cells(7).Style.BackColor)
                Assert.Equal(Color.FromArgb(0, 255, 0), Sheet.Rows(2).Cells(8).Style.BackColor)
                Assert.Equal(Color.Empty, Sheet.Rows(4).Cells(8).Style.BackColor)
                ' The palette is the first grid on the open form whose type is named SheetWindow.
                Palette = Application.OpenForms.Cast(Of Form).First(Function(F) F.GetType.Name = "SheetWindow").Controls.OfType(Of DataGridView).First()
                Assert.Equal(Color.FromArgb(255, 0, 0), Palette.Rows(0).Cells(2).Style.BackColor)
            End Sub)
        ' The palette's first row numbers its five columns 1 to 5.
        Assert.Equal({"1", "2", "3", "4", "5"}, ExcelRow(Palette, 1))
        Sheet = QuickLoad(Main, Sub() QuikXL.chkTaxonPercentages.Checked = True)
        ' Percentages are taken of the 28 total. For 1000 they are 12/28 = 42.9, 8/28 = 28.6, 5/28
        ' = 17.9 and 3/28 = 10.7, while the Reworked count stays the raw 2 and the last two taxa
        ' are blank.
        Assert.Equal({"1000", "", "42.9", "28.6", "17.9", "10.7", "2", "", ""}, ExcelRow(Sheet, 4))

        ' A further restart shows all three check boxes were saved with the load.
        Restart()
        Main = Start()
        WhenShown("frmQuikXL", Sub(F)
                                   Assert.True(QuikXL.chkColorGroups.Checked)
                                   Assert.True(QuikXL.chkTaxonPercentages.Checked)
                                   Assert.True(QuikXL.chkTypeID.Checked)
                                   QuikXL.cmdQuit.PerformClick()
                               End Sub)
        Run(Sub() Main.QuickExcelDataLoadToolStripMenuItem.PerformClick())
        Assert.Empty(Messages)
    End Sub

    ''' <summary>An .xlsx of taxa, sample IDs, counts and another field becomes a new .BWD that the program then opens; symbols are read through the saved definitions.</summary>
    <Fact>
    Public Sub ExcelDataIsImportedAsANewProject()
        ' The two workbooks come from the Data folder beside the test binaries, so the import
        ' reads its own copies in the data folder.
        Dim Folder = NewDataFolder()
        For Each Book In {"site1.xlsx", "site2.xlsx"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", Book), Path.Combine(Folder, Book))
        Next
        Dim Main = Start()
        ' File dialog answers are queued in order: first the workbook to open, then the .BWD to
        ' write.
        AnswerFileDialog(Path.Combine(Folder, "site1.xlsx"))
        AnswerFileDialog(Path.Combine(Folder, "site1.BWD"))
        ' Taxon names are read from row 1 starting at column C, and sample IDs from column A
        ' starting at row 3.
        WhenShown("XLtoBW", Sub(F)
                                Dim X = CType(F, XLtoBW)
                                X.cmdOpenXL.PerformClick()
                                X.txtTaxaRow.Text = "1"
                                X.txtTaxaColumn.Text = "C"
                                X.txtSampIDColumn.Text = "A"
                                X.txtSampIDRow.Text = "3"
                                X.cmdShowTaxa.PerformClick()
                                ' The sample list is not generated first: the conversion reads it before the other fields.
                                X.cboOtherField1.Text = "Lithology"
                                X.cmdDoIt.PerformClick()
                                X.cmdQuit.PerformClick()
                            End Sub)
        Run(Sub() Main.ImportExcelToolStripMenuItem.PerformClick())
        ' Skip(4) passes over the file's opening lines. Counts are written left-aligned in the
        ' brackets, and Reworked Cretaceous is written with "-" and an all-zero Type ID.
        Assert.Equal({"@100", "Lithology: Shale",
                      "=Coccolithus pelagicus                     [5    ]  0200000000",
                      "=Discoaster brouweri                       [1    ]  0200000000",
                      "-Reworked Cretaceous                       [2    ]  0000000000", "...",
                      "@130", "Lithology: Marl",
                      "=Coccolithus pelagicus                     [7    ]  0200000000",
                      "-Reworked Cretaceous                       [1    ]  0000000000", "...",
                      " @@@@@@ End Sample Data"}, Lines("site1.BWD").Skip(4))
        ' Raising DropDown fills the sample combo before 130 is picked. Fossil(1) then holds 7,
        ' the Coccolithus count that sample 130 has in the new file.
        Assert.Equal("site1.BWD", Module1.Project)
        Run(Sub()
                Raise(Main.cboSamples, "DropDown", EventArgs.Empty)
                Main.cboSamples.SelectedItem = "130"
                Assert.Equal(7, Module1.Fossil(1).BugCount)
            End Sub)
        ' Exactly these two messages, in this order: the file was created, then the project
        ' changed.
        Assert.Equal({"BugWare Data File " & Path.Combine(Folder, "site1.BWD") & " has been created.", "Your current project has been changed to: site1.BWD"}, Messages)
        ' Quit switches to the new project as choosing it in the combo does.
        Run(Sub() Assert.Equal("Project: site1.BWD", Main.statlblProject.Text))
        ' default.fil now names the new project, as a project chosen in the combo would.
        Assert.Contains("site1.BWD", Lines("default.fil"))

        ' With sample 130 open the import is refused, as changing the project is.
        Run(Sub() Main.ImportExcelToolStripMenuItem.PerformClick())
        Assert.Equal("You have a sample open.  Close the sample before changing Projects.", Messages.Last)
        WhenShown("frmFinalSampleView", Sub(F) CType(F, frmFinalSampleView).cmdContinueSaveClose.PerformClick())
        Run(Sub() Main.ts1butCloseSaveCurrentSample.PerformClick())

        ' A second import in the same session takes nothing from the first workbook (site2 has no Lithology).
        AnswerFileDialog(Path.Combine(Folder, "site2.xlsx"))
        AnswerFileDialog(Nothing)
        AnswerFileDialog(Path.Combine(Folder, "missing", "site2.BWD"))
        AnswerFileDialog(Path.Combine(Folder, "site2.BWD"))
        ' Both are set inside the handler and asserted only after the import is closed.
        Dim Cancelled As Boolean, Failed As String = ""
        WhenShown("XLtoBW", Sub(F)
                                Dim X = CType(F, XLtoBW)
                                X.cmdOpenXL.PerformClick()
                                X.txtTaxaRow.Text = "1"
                                X.txtTaxaColumn.Text = "B"
                                X.txtSampIDColumn.Text = "A"
                                X.txtSampIDRow.Text = "3"
                                X.cmdShowTaxa.PerformClick()
                                X.cmdShowSampIDs.PerformClick()
                                X.cboOtherField1.Text = "Lithology"
                                ' Cells are read as symbols through the definitions.
                                ' cmdDefineSymbols opens frmSymbolDefinitions, whose handler sets
                                ' R as Rare = 1 and C as Common = 20 and saves them.
                                X.optSymbols.Checked = True
                                X.cmdDefineSymbols.PerformClick()
                                ' Cancelled in the save dialog, nothing is written; a folder that is not there is reported.
                                X.cmdDoIt.PerformClick()
                                Cancelled = Not File.Exists(Path.Combine(Folder, "site2.BWD"))
                                X.cmdDoIt.PerformClick()
                                Failed = Messages.Last
                                X.cmdDoIt.PerformClick()
                                X.cmdQuit.PerformClick()
                            End Sub)
        WhenShown("frmSymbolDefinitions", Sub(F)
                                              Dim D = CType(F, frmSymbolDefinitions)
                                              For Each Symbol In {(D._txtSymbol_0, D._txtDescription_0, D._txtNumeric_0, "R", "Rare", "1"), (D._txtSymbol_1, D._txtDescription_1, D._txtNumeric_1, "C", "Common", "20")}
                                                  Symbol.Item1.Text = Symbol.Item4
                                                  Symbol.Item2.Text = Symbol.Item5
                                                  Symbol.Item3.Text = Symbol.Item6
                                              Next
                                              D.cmdSaveAs.PerformClick()
                                              D.cmdHide.PerformClick()
                                          End Sub)
        Run(Sub() Main.ImportExcelToolStripMenuItem.PerformClick())
        ' The saved definitions file starts with one line per symbol in the form symbol,
        ' description, number.
        Assert.Equal({"R,Rare,1", "C,Common,20"}, Lines("XLtoBW definitions.txt").Take(2))
        ' Each taxon line shows the symbol's description and, in brackets, its number. No
        ' Lithology line is written, so nothing carried over from site1.
        Assert.Equal({"@200", "=Coccolithus pelagicus           Rare      [1    ]  0200000000", "=Discoaster brouweri             Common    [20   ]  0200000000", "...",
                      "@230", "=Coccolithus pelagicus           Common    [20   ]  0200000000", "..."}, Lines("site2.BWD").Skip(4).Take(7))
        Assert.True(Cancelled)
        ' The failure message begins with the unreachable path followed by ". ".
        Assert.StartsWith("Error creating BugWare Data File " & Path.Combine(Folder, "missing", "site2.BWD") & ". ", Failed)
    End Sub
    ''' <summary>The Excel summary lists the chosen header items and sample columns; its choices are saved and read back.</summary>
    <Fact>
    Public Sub ExcelSummaryListsTheChosenItemsAndKeepsItsSettings()
        Dim Folder = NewDataFolder()
        ' Blank lines between samples leave no gap in the sheet.
        File.AppendAllLines(Path.Combine(Folder, "Crazy Cat MC 999 TX1 ST2.bwd"), {"@1060-1090", "! Top A", "..."}.Concat(Enumerable.Repeat("", 20)).Concat({"@1120", "! Top B", "..."}))
        Dim Main = Start()
        ' Sets a subheader and the blue option before the summary is built, so both can be checked
        ' after the restart.
        WhenShown("frmXL_Summary", Sub(F)
                                       Dim S = CType(F, frmXL_Summary)
                                       S.TxtSubHeader.Text = "Well summary"
                                       S.RadBlue.Checked = True
                                       S.Button1.PerformClick()
                                       S.Button2.PerformClick()
                                   End Sub)
        Run(Sub() Main.ProjectSummaryExcelToolStripMenuItem.PerformClick())
        Dim Sheet = ExcelWindow()
        ' The title is the project file name followed by " Summary", with the subheader on the
        ' next row.
        Assert.Equal("Crazy Cat MC 999 TX1 ST2 Summary", ExcelRow(Sheet, 1)(0))
        Assert.Equal("Well summary", ExcelRow(Sheet, 2)(0))
        ' Rows 4 to 8 hold the five ticked well-header items, each written as a label followed by
        ' its value.
        Assert.Equal({"PROSPECT: CRAZY CAT", "AREA: MUSTANG ISLAND", "BLOCK: 999", "OPERATOR: EXAMPLE OPERATOR", "PALEONTOLOGIST: J. SMITH"}, Enumerable.Range(4, 5).Select(Function(R) ExcelRow(Sheet, R)(0)))
        ' Row 11 holds the column headings, and sample rows start at row 12.
        Assert.Equal({"Sample Depth", "", "Sample - TVD", "Biostrat Comments", "Secondary Comment", "Age", "Zone", "Ma", "Event"}, ExcelRow(Sheet, 11).Take(9))
        Assert.Equal({"1030", "", "", "Middle Miocene", "", "Middle Miocene", "NN5", "", ""}, ExcelRow(Sheet, 12).Take(9))
        ' A single depth after a depth range has no bottom depth of its own.
        Assert.Equal({"1060", "1090", "", "Top A"}, ExcelRow(Sheet, 13).Take(4))
        ' Row 14 follows row 13 directly, although twenty blank lines sit between the two records
        ' in the file.
        Assert.Equal({"1120", "", "", "Top B"}, ExcelRow(Sheet, 14).Take(4))

        Restart()
        Main = Start()
        ' The restart checks that the subheader, colour choice and column list were read back. It
        ' then unticks the second well item, AREA, and builds the summary again.
        WhenShown("frmXL_Summary", Sub(F)
                                       Dim S = CType(F, frmXL_Summary)
                                       Assert.Equal("Well summary", S.TxtSubHeader.Text)
                                       Assert.True(S.RadBlue.Checked)
                                       Assert.Equal("Event", S.dgvColumns.Rows(6).Cells(1).Value)
                                       S.dgvWell_Info.Rows(1).Cells(0).Value = False
                                       S.Button1.PerformClick()
                                       S.Button2.PerformClick()
                                   End Sub)
        Run(Sub() Main.ProjectSummaryExcelToolStripMenuItem.PerformClick())
        ' An unticked item is left out, and the ticked ones below it stay.
        Sheet = ExcelWindow()
        ' AREA is gone and the four ticked items move up to rows 4 to 7.
        Assert.Equal({"PROSPECT: CRAZY CAT", "BLOCK: 999", "OPERATOR: EXAMPLE OPERATOR", "PALEONTOLOGIST: J. SMITH"}, Enumerable.Range(4, 4).Select(Function(R) ExcelRow(Sheet, R)(0)))
        Assert.Empty(Messages)
    End Sub
End Class
