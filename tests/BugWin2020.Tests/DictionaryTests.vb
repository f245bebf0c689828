''' <summary>
''' Tests the master dictionary, a fixed-width file of taxa, and the mini dictionaries, lists of
''' full names, as they are edited through Form1's grids, menus and dialogs. Each test makes a fresh
''' data folder with a twelve-line master and Miocene.dic, then starts the program. It drives the
''' program inside Run and answers dialogs with WhenShown or AnswerFileDialog, always set up before
''' the click that shows them. It then reads the files back with Lines and checks the messages
''' shown. MasterLine builds the exact fixed-width line that written masters must match.
''' SelectMasterCell points the master's context-menu commands at a cell.
''' </summary>
Public Class DictionaryTests
    ''' <summary>
    ''' The master in a fresh data folder; it has twelve lines, as the length checks show.
    ''' </summary>
    Const Master = "nanno master.DCT"

    ''' <summary>
    ''' Makes the cell current, then raises a right-button CellMouseClick on it. MouseEventArgs
    ''' takes the button, one click, position 1,1 and wheel delta 0.
    ''' </summary>
    Private Shared Sub SelectMasterCell(ByVal Main As Form1, ByVal Row As Integer, ByVal Col As Integer)
        Main.DataGridMastDict.CurrentCell = Main.DataGridMastDict.Rows(Row).Cells(Col)
        Raise(Main.DataGridMastDict, "CellMouseClick", New DataGridViewCellMouseEventArgs(Col, Row, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0)))
    End Sub

    ''' <summary>
    ''' Widths 32, 12, 10, 12 and 12 give a 78-character line, with the type ID starting at column
    ''' 44. For example, "Calcidiscus leptoporus" (22 letters) gets ten spaces. Trailing padding is
    ''' kept, so the comparison needs it too.
    ''' </summary>
    Private Shared Function MasterLine(ByVal Name As String, ByVal Abbrev As String, ByVal TypeID As String, ByVal Back As String, ByVal Text As String) As String
        Return Name.PadRight(32) & Abbrev.PadRight(12) & TypeID.PadRight(10) & Back.PadRight(12) & Text.PadRight(12)
    End Function

    <Fact>
    Public Sub MasterIsSelectedEditedAndRewrittenInItsFixedWidthFormat()
        Dim Folder = NewDataFolder()
        ' The added line pads the name to column 44 and gives only a type ID, with no abbreviation
        ' and no colours.
        File.WriteAllLines(Path.Combine(Folder, "Other Master.DCT"), Lines(Master).Concat({"Amaurolithus primus".PadRight(44) & "0200000000"}))
        Dim Main = Start()
        AnswerFileDialog(Path.Combine(Folder, "Other Master.DCT"))
        Run(Sub()
                Main.SelectMasterDictionaryToolStripMenuItem.PerformClick()
                Assert.Equal("Other Master.DCT", Module1.MasterDict)
                ' The twelve master lines plus the one appended.
                Assert.Equal(13, Module1.NumInMast)
                ' The file had no abbreviation, so the program made one: the genus's first three
                ' letters and the species' first six, as in "Coc pelagi".
                Assert.Equal("Ama primus", Main.DataGridMastDict.Rows(12).Cells(1).Value)
                Main.butShowMaster.PerformClick()
                Main.DataGridMastDict.Rows(1).Cells(1).Value = "Coc pel"
                ' The value set in code is committed by raising CellEndEdit for that cell.
                Raise(Main.DataGridMastDict, "CellEndEdit", New DataGridViewCellEventArgs(1, 1))
                SelectMasterCell(Main, 3, 0)
                ' Inserting above row 3 makes the new row row 3. SetValues fills its five columns
                ' in master-line order.
                Main.InsertRowAboveToolStripMenuItem.PerformClick()
                Main.DataGridMastDict.Rows(3).SetValues("Catinaster coalitus", "Cat coalit", "0200000000", "White", "Black")
                SelectMasterCell(Main, 0, 0)
                ' Inserting below row 0 makes the new row row 1. This pushes Coccolithus down to
                ' row 2 and Catinaster to row 4.
                Main.InsertRowBelowToolStripMenuItem.PerformClick()
                Main.DataGridMastDict.Rows(1).SetValues("Amaurolithus delicatus", "Ama delica", "0200000000", "White", "Black")
                Main.mnuMastDictApplyChanges.PerformClick()
                ' After both inserts, the master's fifth taxon, Discoaster hamatus, sits at row 6.
                SelectMasterCell(Main, 6, 0)
                Main.DeleteCurrentRowToolStripMenuItem.PerformClick()
            End Sub)
        Dim Written = Lines("Other Master.DCT")
        ' 13 lines, plus two inserts, minus one delete. The delete comes after Apply, so it writes
        ' the file on its own.
        Assert.Equal(14, Written.Length)
        Assert.Equal(MasterLine("Amaurolithus delicatus", "Ama delica", "0200000000", "White", "Black"), Written(1))
        Assert.Equal(MasterLine("Coccolithus pelagicus", "Coc pel", "0200000000", "White", "Black"), Written(2))
        Assert.Equal(MasterLine("Catinaster coalitus", "Cat coalit", "0200000000", "White", "Black"), Written(4))
        Assert.DoesNotContain(Written, Function(L) L.StartsWith("Discoaster hamatus"))
        ' The appended taxon keeps its place at the end and gets the made abbreviation and the
        ' default colours White and Black.
        Assert.Equal(MasterLine("Amaurolithus primus", "Ama primus", "0200000000", "White", "Black"), Written(13))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Applying changes, or sorting, rewrites the master and keeps the open sample's counts.</summary>
    <Fact>
    Public Sub SortingTheMasterKeepsTheOpenSampleCounts()
        NewDataFolder()
        Dim Main = Start()
        Run(Sub()
                ' With a sample open, its counts are held in Module1.Fossil by master order.
                Main.cboSamples.SelectedItem = "1000"
                Main.SortMasterDictionaryToolStripMenuItem.PerformClick()
                Assert.Equal("Calcidiscus leptoporus", Trim(Module1.Fossil(0).SpecName))
                Assert.Equal("Reworked Cretaceous", Trim(Module1.Fossil(8).SpecName))
                ' After the sort, each count follows its taxon to the new index.
                Assert.Equal(2, Module1.Fossil(8).BugCount)
                Assert.Equal(12, Module1.Fossil(1).BugCount)
            End Sub)
        ' Ordinal order puts capitals before lowercase, which is how the sort leaves the file.
        Assert.Equal(Lines(Master).OrderBy(Function(L) L, StringComparer.Ordinal), Lines(Master))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SearchFindsEachMatchInTurn()
        NewDataFolder()
        Dim Main = Start()
        Run(Sub()
                Main.butShowMaster.PerformClick()
                ' Mono lays out a toolbar text box 0 px wide, where nothing can be typed.
                Assert.True(Main.txtSearchMaster.TextBox.Width >= 100)
                Main.txtSearchMaster.Text = "Sphenolithus"
                Main.butSearchMaster.PerformClick()
                ' "Sphenolithus" first matches row 8, then row 9. The third click wraps back to
                ' row 8.
                Assert.Equal(8, Main.DataGridMastDict.CurrentCell.RowIndex)
                Main.butSearchMaster.PerformClick()
                Assert.Equal(9, Main.DataGridMastDict.CurrentCell.RowIndex)
                ' Past the last match the search goes on from the top, row 0 included.
                Main.butSearchMaster.PerformClick()
                Assert.Equal(8, Main.DataGridMastDict.CurrentCell.RowIndex)
                Main.txtSearchMaster.Text = "Calcidiscus"
                Main.butSearchMaster.PerformClick()
                ' A match in row 0 shows the wrap starts at the very top.
                Assert.Equal(0, Main.DataGridMastDict.CurrentCell.RowIndex)
                Main.txtSearchMaster.Text = "Zygodiscus"
                Main.butSearchMaster.PerformClick()
                ' A name not found leaves the current cell where it was and shows the one message
                ' asserted below.
                Assert.Equal(0, Main.DataGridMastDict.CurrentCell.RowIndex)
            End Sub)
        Assert.Equal({"Search string not found."}, Messages)
    End Sub

    <Fact>
    Public Sub CopyDownAndColourMenuChangeTheSelectedCells()
        NewDataFolder()
        Dim Main = Start()
        Run(Sub()
                Main.butShowMaster.PerformClick()
                Main.DataGridMastDict.ClearSelection()
                ' With no cell selected there is nothing to copy.
                Main.CopyDownCellsToolStripMenuItem.PerformClick()
                For Row = 3 To 5
                    ' Type ID cells in rows 3 to 5. Afterwards the three lines must read
                    ' 0200000000 at column 44.
                    Main.DataGridMastDict.Rows(Row).Cells(2).Selected = True
                Next
                Main.CopyDownCellsToolStripMenuItem.PerformClick()
                Main.DataGridMastDict.ClearSelection()
                ' One background cell and one text-colour cell, in different rows.
                Main.DataGridMastDict.Rows(0).Cells(3).Selected = True
                Main.DataGridMastDict.Rows(1).Cells(4).Selected = True
                ' A new item with only its text shows the handler picks the colour by the item's
                ' text.
                Raise(Main.ContextMenuDictColors, "ItemClicked", New ToolStripItemClickedEventArgs(New ToolStripMenuItem("Red")))
                Assert.Equal(Color.Red, Main.DataGridMastDict.Rows(0).Cells(3).Style.BackColor)
                Main.mnuMastDictApplyChanges.PerformClick()
            End Sub)
        Dim Written = Lines(Master)
        Assert.Equal({"0200000000", "0200000000", "0200000000"}, Written.Skip(3).Take(3).Select(Function(L) L.Substring(44, 10)))
        ' The column of a selected cell decides which colour changes: background for column 3,
        ' text for column 4.
        Assert.Equal(MasterLine("Calcidiscus leptoporus", "Cal leptop", "0200000000", "Red", "Black"), Written(0))
        Assert.Equal(MasterLine("Coccolithus pelagicus", "Coc pelagi", "0200000000", "White", "Red"), Written(1))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub IntegrityCheckListsDuplicates()
        Dim Folder = NewDataFolder()
        ' One duplicate differs from an existing name only in letter case; the other reuses an
        ' abbreviation.
        File.AppendAllLines(Path.Combine(Folder, Master), {MasterLine("COCCOLITHUS PELAGICUS", "Coc pel2", "0200000000", "White", "Black"), MasterLine("Coronocyclus nitescens", "Cal leptop", "0200000000", "White", "Black")})
        Start()
        Assert.Equal({"[BugWin 2020 - taxon duplicates in Master Dictionary]",
                      " Duplicate Abbreviation in Master Dictionary:  # 1 and #14 - Cal leptop  [Coronocyclus nitescens          ]",
                      " Duplicate Fossil in Master Dictionary:  # 2 and #13 - COCCOLITHUS PELAGICUS           "}, Lines("Master Dict Problems.txt"))
        ' One message goes with the report; its text is not checked.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub MiniDictionaryIsSelectedFromTheMenuAndTheCombo()
        Dim Folder = NewDataFolder()
        File.WriteAllLines(Path.Combine(Folder, "Short.DIC"), {"Discoaster hamatus", "Discoaster kugleri"})
        Dim Main = Start()
        AnswerFileDialog(Path.Combine(Folder, "Short.DIC"))
        Run(Sub()
                Main.SelectMiniDictionaryToolStripMenuItem.PerformClick()
                ' The grid shows abbreviations: "Dis kugler" for the second name, and row 2 stays
                ' empty.
                Assert.Equal("Dis kugler", Main.DataGridMiniDict.Rows(1).Cells(0).Value)
                Assert.Equal("", Main.DataGridMiniDict.Rows(2).Cells(0).Value)
                Assert.Equal("Mini Dic: Short.DIC", Main.statlblMiniDic.Text)
                ' The combo lists the folder's mini dictionaries as it drops down, a new one too.
                File.WriteAllLines(Path.Combine(Folder, "Later.dic"), {"Discoaster hamatus"})
                ' Raising DropDown refills the list from the folder. It matches both .dic and
                ' .DIC, and a file written after start-up shows up too.
                Raise(Main.cboMiniDicts, "DropDown", EventArgs.Empty)
                ' Sorted here, so the order the folder lists files in does not matter.
                Assert.Equal({"Later.dic", "Miocene.dic", "Short.DIC"}, Main.cboMiniDicts.Items.Cast(Of String).OrderBy(Function(N) N))
                Main.cboMiniDicts.SelectedItem = "Miocene.dic"
                Assert.Equal("Miocene.dic", Module1.CurrentMini)
                ' Row 11 is the last of Miocene.dic's twelve names.
                Assert.Equal("Rew Cretac", Main.DataGridMiniDict.Rows(11).Cells(0).Value)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub NewMiniDictionaryIsFilledFromTheMasterAndLosesADeletedTaxon()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        AnswerFileDialog(Path.Combine(Folder, "New.dic"))
        Run(Sub()
                Main.CreateNewMiniDicToolStripMenuItem.PerformClick()
                Assert.Equal("New.dic", Module1.CurrentMini)
                Assert.Equal("Mini Dic: New.dic", Main.statlblMiniDic.Text)
                ' Master rows 4, 8 and 2 are Discoaster hamatus, Sphenolithus heteromorphus and
                ' Cyclicargolithus floridanus, sent in that order.
                For Each Row In {4, 8, 2}
                    SelectMasterCell(Main, Row, 0)
                    Main.mnuSendToMini.PerformClick()
                Next
                Assert.Equal("Sph hetero", Main.DataGridMiniDict.Rows(1).Cells(0).Value)
                ClickCell(Main.DataGridMiniDict, 1, 0)
                Main.toolbutDeleteBug.PerformClick()
                ' Deleting row 1 moves the third taxon up. The file is rewritten without the
                ' deleted one.
                Assert.Equal("Cyc florid", Main.DataGridMiniDict.Rows(1).Cells(0).Value)
            End Sub)
        Assert.Equal({"Discoaster hamatus", "Cyclicargolithus floridanus"}, Lines("New.dic").Select(Function(L) L.Trim()))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub MiniDictionaryIsSorted()
        NewDataFolder()
        Dim Main = Start()
        WhenShown("frmSortMinidic", Sub(F)
                                        Dim S = CType(F, frmSortMinidic)
                                        ' Sorts the dialog's own grid by its first column,
                                        ' descending, before Save.
                                        S.dgvMiniDicSortGrid.Sort(S.dgvMiniDicSortGrid.Columns(0), System.ComponentModel.ListSortDirection.Descending)
                                        S.cmdSave.PerformClick()
                                    End Sub)
        Run(Sub() Main.toolbutSortMiniDic.PerformClick())
        ' Miocene.dic holds the same names as the master, so the master's names sorted descending
        ' must match the whole file.
        Assert.Equal(Lines(Master).Select(Function(L) L.Substring(0, 32).Trim()).OrderByDescending(Function(N) N, StringComparer.Ordinal), Lines("Miocene.dic").Select(Function(L) L.Trim()))
        Run(Sub() Assert.Equal("Tri carina", Main.DataGridMiniDict.Rows(0).Cells(0).Value))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>A taxon's name edited from the mini dictionary changes the master and the mini dictionary in the data folder.</summary>
    <Fact>
    Public Sub TaxonNameIsEditedInBothDictionaries()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        WhenShown("frmMiniDicEditBug", Sub(F)
                                           Dim E = CType(F, frmMiniDicEditBug)
                                           Assert.Equal("Coccolithus pelagicus", E.txtFullMasterName.Text)
                                           E.txtFullMasterName.Text = "Coccolithus braarudii"
                                           E.txtBugAbbrev.Text = "Coc braaru"
                                           E.cmdSave.PerformClick()
                                       End Sub)
        Run(Sub()
                ' CellMouseEnter sets the cell the mini dictionary's context menu acts on; here,
                ' row 1, Coccolithus pelagicus.
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 1))
                Main.EditThisBugNameToolStripMenuItem.PerformClick()
            End Sub)
        ' The master line gets the new name and abbreviation and keeps its colours.
        Assert.Equal(MasterLine("Coccolithus braarudii", "Coc braaru", "0200000000", "White", "Black"), Lines(Master)(1))
        Assert.Equal("Coccolithus braarudii", Lines("Miocene.dic")(1).Trim())
        ' The name is replaced in place; no line is added.
        Assert.Equal(12, Lines("Miocene.dic").Length)
        ' An empty cell names no taxon to edit.
        Run(Sub()
                ' Row 13 lies past the twelve names, so its cell is empty.
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 13))
                Main.EditThisBugNameToolStripMenuItem.PerformClick()
            End Sub)
        ' Nothing may be written to a master under the working directory instead of the data
        ' folder.
        Assert.False(File.Exists(Path.Combine(Directory.GetCurrentDirectory(), Master)))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>In full-name mode a taxon's colours and name are found and kept by its full name.</summary>
    <Fact>
    Public Sub FullNameModeFindsTheTaxonByItsFullName()
        NewDataFolder()
        Dim Main = Start()
        WhenShown("frmGridSettings", Sub(F)
                                         ' The radio button's Click is raised rather than setting
                                         ' Checked.
                                         Raise(CType(F, frmGridSettings).radioFullName, "Click", EventArgs.Empty)
                                         CType(F, frmGridSettings).butOK.PerformClick()
                                     End Sub)
        Run(Sub()
                Main.toolbutGridSettings.PerformClick()
                ClickCell(Main.DataGridMiniDict, 1, 0, MouseButtons.Right)
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 1))
                Main.MiniDicBkgOrange.PerformClick()
                Main.BlueMiniDicText.PerformClick()
                ' The refresh redraws the grid from the master, so the assertion sees the saved
                ' colours.
                Main.toolbutRefreshMinidic.PerformClick()
                Assert.Equal({Color.Orange, Color.Blue}, {Main.DataGridMiniDict.Rows(1).Cells(0).Style.BackColor, Main.DataGridMiniDict.Rows(1).Cells(0).Style.ForeColor})
            End Sub)
        Assert.Equal(MasterLine("Coccolithus pelagicus", "Coc pelagi", "0200000000", "Orange", "Blue"), Lines(Master)(1))

        ' The mini dictionary as it is before the rename.
        Dim Dic = Lines("Miocene.dic")
        WhenShown("frmMiniDicEditBug", Sub(F)
                                           Dim E = CType(F, frmMiniDicEditBug)
                                           Assert.Equal("Coccolithus pelagicus", E.txtFullMasterName.Text)
                                           E.txtFullMasterName.Text = "Coccolithus braarudii"
                                           E.cmdSave.PerformClick()
                                       End Sub)
        Run(Sub()
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 1))
                Main.EditThisBugNameToolStripMenuItem.PerformClick()
                Assert.Equal("Coccolithus braarudii", Main.DataGridMiniDict.Rows(1).Cells(0).Value)
                Main.mnuMastDictApplyChanges.PerformClick()
            End Sub)
        ' Only the name changes: the abbreviation "Coc pelagi" and the Orange and Blue colours
        ' stay.
        Assert.Equal(MasterLine("Coccolithus braarudii", "Coc pelagi", "0200000000", "Orange", "Blue"), Lines(Master)(1))
        ' Still twelve lines, so the renamed taxon replaced its line rather than adding one.
        Assert.Equal(12, Lines(Master).Length)
        Assert.Equal(Dic.Select(Function(L) L.Trim().Replace("Coccolithus pelagicus", "Coccolithus braarudii")), Lines("Miocene.dic").Select(Function(L) L.Trim()))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Names the master lacks are offered to it when the mini dictionary loads: added, skipped or removed.</summary>
    <Fact>
    Public Sub UnknownMiniDictionaryNamesAreAddedSkippedOrRemoved()
        Dim Folder = NewDataFolder()
        ' Four names absent from the master, each offered in turn when the mini dictionary loads.
        File.AppendAllLines(Path.Combine(Folder, "Miocene.dic"), {"Amaurolithus primus", "Catinaster coalitus", "Discoaster bellus", "Cal leptoporus"})
        ' Answers registered in this order are used in the order the dialogs appear. Per the
        ' results: add Amaurolithus, skip Catinaster, remove Discoaster bellus, and close the
        ' dialog for Cal leptoporus.
        For Each Answer As Action(Of frmAddToMaster) In {Sub(A As frmAddToMaster)
                                                             ' The first Add, with an empty code, is refused with
                                                             ' the message checked at the end. Only the second
                                                             ' one adds the taxon.
                                                             A.cmdAddNow.PerformClick()
                                                             A.txt10DigitCode.Text = "0200000000"
                                                             A.cmdAddNow.PerformClick()
                                                         End Sub,
                                                         Sub(A As frmAddToMaster) A.cmdSkipAdd.PerformClick(),
                                                         Sub(A As frmAddToMaster) A.cmdRemove.PerformClick(),
                                                         Sub(A As frmAddToMaster) A.Close()}
            WhenShown("frmAddToMaster", Sub(F) Answer(CType(F, frmAddToMaster)))
        Next
        Dim Main = Start()
        ' Refused for its empty Type ID code, the taxon is added once with it.
        Assert.Equal(13, Lines(Master).Length)
        ' The dialog's abbreviation, "Ama prim", is shorter than the master's own three-plus-six
        ' form. Colours are the default White and Black.
        Assert.Equal(MasterLine("Amaurolithus primus", "Ama prim", "0200000000", "White", "Black"), Lines(Master).Last())
        ' The removed name is gone from the file; the skipped and closed names stay.
        Assert.Equal({"Amaurolithus primus", "Catinaster coalitus", "Cal leptoporus"}, Lines("Miocene.dic").Skip(12))
        Run(Sub()
                Assert.Equal("Ama prim", Main.DataGridMiniDict.Rows(12).Cells(0).Value)
                ' Closed, the dialog is not offered again, and the name takes the next cell.
                Assert.Equal("Cal lept", Main.DataGridMiniDict.Rows(13).Cells(0).Value)
                Main.mnuMastDictApplyChanges.PerformClick()
            End Sub)
        ' Apply adds neither the skipped name nor the closed one to the master.
        Assert.Equal(13, Lines(Master).Length)
        Assert.Equal({"Type ID Code is mandatory. Fossils that are to be totaled with in situ assemblage should be a number greater than 0."}, Messages)
    End Sub

    <Fact>
    Public Sub DisplaySettingsSurviveARestart()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        Run(Sub()
                ClickCell(Main.DataGridMiniDict, 0, 0)
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 0))
                Main.MiniDicBkgRed.PerformClick()
                Main.BlueMiniDicText.PerformClick()
                Main.butShowMaster.PerformClick()
                ' Enlarges the master grid's font; the check below expects 12 points there too.
                Main.butIncreaseFont.PerformClick()
            End Sub)
        WhenShown("frmGridSettings", Sub(F)
                                         Dim G = CType(F, frmGridSettings)
                                         ' One step of each setting: more rows, a wider column, a
                                         ' taller row, a larger font, bold and full-name mode.
                                         G.cmdPlusRows.PerformClick()
                                         G.cmdWidenColumn.PerformClick()
                                         G.cmdTallerRow.PerformClick()
                                         G.cmdIncreaseFontSize.PerformClick()
                                         Raise(G.chkBold, "Click", EventArgs.Empty)
                                         Raise(G.radioFullName, "Click", EventArgs.Empty)
                                         G.butOK.PerformClick()
                                     End Sub)
        Run(Sub()
                Main.toolbutGridSettings.PerformClick()
                Assert.Equal(16, Main.DataGridMiniDict.RowCount)
                ' The cells take the fonts (the designer's cell font would win over the grid's).
                Assert.Equal({12.0!, 12.0!}, {Main.DataGridMiniDict.DefaultCellStyle.Font.Size, Main.DataGridMastDict.DefaultCellStyle.Font.Size})
                Assert.True(Main.DataGridMiniDict.DefaultCellStyle.Font.Bold)
                Main.Close()
            End Sub)
        ' Colours set on the mini dictionary cell are written to the master line by the time the
        ' window closes.
        Assert.Equal(MasterLine("Calcidiscus leptoporus", "Cal leptop", "0200000000", "Red", "Blue"), Lines(Master)(0))

        Restart()
        Main = Start()
        Run(Sub()
                Assert.Equal(16, Main.DataGridMiniDict.RowCount)
                ' Column width, row height, row count and font come back after the restart.
                Assert.Equal(155, Main.DataGridMiniDict.Columns(0).Width)
                Assert.Equal(23, Main.DataGridMiniDict.Rows(0).Height)
                Assert.Equal(12.0!, Main.DataGridMiniDict.DefaultCellStyle.Font.Size)
                Assert.True(Main.DataGridMiniDict.DefaultCellStyle.Font.Bold)
                Assert.Equal(12.0!, Main.DataGridMastDict.DefaultCellStyle.Font.Size)
                ' Full-name mode is kept too, so row 0 shows the full name, not "Cal leptop".
                Assert.Equal("Calcidiscus leptoporus", Main.DataGridMiniDict.Rows(0).Cells(0).Value)
                Assert.Equal(Color.Red, Main.DataGridMiniDict.Rows(0).Cells(0).Style.BackColor)
                Assert.Equal(Color.Blue, Main.DataGridMiniDict.Rows(0).Cells(0).Style.ForeColor)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The data file, the master and the mini dictionary open in the Notepad stand-in from every menu and button that offers them.</summary>
    <Fact>
    Public Sub DictionariesAndDataFileOpenInNotepad()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        ' CType on the first item makes the tuple's element type ToolStripItem, so menu items and
        ' toolbar buttons fit one array.
        Dim Views = {(Item:=CType(Main.OpenDataFileInWordPadToolStripMenuItem, ToolStripItem), File:="Crazy Cat MC 999 TX1 ST2.bwd"),
                     (Item:=Main.toolbutViewEditDataFile, File:="Crazy Cat MC 999 TX1 ST2.bwd"),
                     (Item:=Main.ViewEditMasterDictToolStripMenuItem, File:=Master),
                     (Item:=Main.mnuMasterDictViewEdit, File:=Master),
                     (Item:=Main.mnuViewEditCurrrentMiniDic, File:="Miocene.dic"),
                     (Item:=Main.toolbutViewEditMiniDic, File:="Miocene.dic")}
        For Each View In Views
            Run(Sub() View.Item.PerformClick())
            ' Both paths are made full before comparing. The data file's name contains spaces.
            Assert.Equal(Path.GetFullPath(Path.Combine(Folder, View.File)), Path.GetFullPath(NotepadFile()))
        Next
        Assert.Empty(Messages)
    End Sub
End Class
