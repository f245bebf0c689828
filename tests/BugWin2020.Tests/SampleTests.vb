''' <summary>
''' Exercises the sample counting workflow end to end through the main form's controls, with no
''' direct calls into the counting code. Each test starts from a fresh data folder, opens or creates
''' a sample, changes counts or attributes, and saves through the final sample view. It then
''' compares the project file, the per-sample backup file and LastSample.txt with expected lines.
''' The helpers share the project file name and find records by their "@" header line. Dialog
''' answers are registered with WhenShown before the click that opens the dialog, and form actions
''' are wrapped in Run.
''' </summary>
Public Class SampleTests
    ''' <summary>
    ''' Project file name; the same name without ".bwd" is the folder that holds the per-sample .sam
    ''' backups, as the paths built at the 1060.sam asserts and in the recovery test show.
    ''' </summary>
    Const Project = "Crazy Cat MC 999 TX1 ST2.bwd"

    Private Shared Function NewSample() As frmNewSample
        ' My.Forms hands back the default instance, so every call reaches the same New Sample form
        ' and a value set in one Run is still there in the next.
        Return BugWin_2020.My.MyProject.Forms.frmNewSample
    End Function

    ''' <summary>Starts the program and a new sample (1060: the last sample 1030 plus the exam interval 30) from the toolbar.</summary>
    Private Shared Function StartInNewSample() As Form1
        NewDataFolder()
        Dim Main = Start()
        Run(Sub()
                Main.ts1butNewSample.PerformClick()
                Assert.Equal("1060", NewSample().txtNewSample.Text)
                NewSample().butOK.PerformClick()
            End Sub)
        Return Main
    End Function

    ''' <summary>Saves the open sample through the final sample view's Continue, from the toolbar.</summary>
    Private Shared Function SaveSample(ByVal Main As Form1) As String
        Dim Viewed As String = ""
        ' The handler is registered before the toolbar click because the final view opens during
        ' that click; it copies the view's text before pressing Continue so callers can check what
        ' was shown.
        WhenShown("frmFinalSampleView", Sub(F)
                                            Viewed = CType(F, frmFinalSampleView).txtFinalSampleView.Text
                                            CType(F, frmFinalSampleView).cmdContinueSaveClose.PerformClick()
                                        End Sub)
        Run(Sub() Main.ts1butCloseSaveCurrentSample.PerformClick())
        Return Viewed
    End Function

    Private Shared Function Record(ByVal Id As String) As String()
        ' A record's lines run from just after its "@Id" header up to the next "@" line, so the
        ' closing "..." is included but the header is not; an Id that is absent yields an empty
        ' array because SkipWhile consumes the whole file.
        Return Lines(Project).SkipWhile(Function(L) L <> "@" & Id).Skip(1).TakeWhile(Function(L) Not L.StartsWith("@")).ToArray()
    End Function

    ''' <summary>Re-opens each sample and saves it again; the project file stays as it was.</summary>
    Private Shared Sub ResavedUnchanged(ByVal Main As Form1, ByVal ParamArray Ids As String())
        ' One snapshot taken before the loop, so every re-save in the loop is checked against the
        ' file as it stood on entry, not against the previous iteration.
        Dim Saved = Lines(Project)
        For Each Id In Ids
            ' Selecting an ID in the combo is what opens that saved sample for the following save.
            Run(Sub() Main.cboSamples.SelectedItem = Id)
            SaveSample(Main)
            Assert.Equal(Saved, Lines(Project))
        Next
    End Sub

    Private Shared Sub MiniMenu(ByVal Main As Form1, ByVal Text As String)
        ' Raises ItemClicked on the strip with the item whose text matches, so the menu's handler
        ' runs without the menu being opened; First throws if no item carries that text.
        Raise(Main.ContextMenuMiniDict, "ItemClicked", New ToolStripItemClickedEventArgs(Main.ContextMenuMiniDict.Items.Cast(Of ToolStripItem).First(Function(I) I.Text = Text)))
    End Sub

    <Fact>
    Public Sub NewSampleIsCountedBackedUpAndSaved()
        Dim Main = StartInNewSample()
        Run(Sub()
                For Click = 1 To 3
                    ' Three left clicks on row 1's first cell give that taxon a count of 3; the
                    ' single click on row 8 adds 1, so the status total is 3 + 1 = 4.
                    ClickCell(Main.DataGridMiniDict, 1, 0)
                Next
                ClickCell(Main.DataGridMiniDict, 8, 0)
                Assert.Equal("3", CStr(Main.DataGridMiniDict.Rows(1).Cells(1).Value))
                Assert.Equal("Total:  4", Main.statlblTotAbund.Text)
                ' The first counts leave the counting timer running.
                Assert.True(Main.Timer1.Enabled)
                ' Mono draws no cell text in rows lower than 20 px.
                Assert.Equal({"3", "Coccolithus pelagicus"}, {CStr(Main.DataGridCurrentSamp.Rows(0).Cells(0).Value), Trim(Main.DataGridCurrentSamp.Rows(0).Cells(1).Value)})
                Assert.True(Main.DataGridCurrentSamp.Rows(0).Height >= 20)
            End Sub)
        ' The backup .sam file is written while counting, before any save, and holds the count
        ' left-aligned inside the brackets.
        Assert.Contains("=Coccolithus pelagicus                     [3    ]  0200000000", Lines("Crazy Cat MC 999 TX1 ST2\1060.sam"))
        ' LastSample.txt already holds the new ID before the sample is saved.
        Assert.Equal("1060", Lines("LastSample.txt")(0))

        SaveSample(Main)
        ' In the project record the same counts appear right-aligned in the brackets, and the
        ' total line carries 3 + 1 = 4.
        Assert.Equal({"Sample Type: Ditch Cuttings", "Sample Size: 10 g",
                      "=Coccolithus pelagicus                     [    3]  0200000000",
                      "=Sphenolithus heteromorphus                [    1]  2200000000",
                      "Total Abundance:                           [    4]", "..."}, Record("1060"))
        ' An empty SampleID after the save means no sample remains open.
        Assert.Equal("", Module1.SampleID)
        Run(Sub() Assert.Contains("1060", Main.cboSamples.Items.Cast(Of String)))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>An ID already in the project is refused before LastSample.txt or the split records are written.</summary>
    <Fact>
    Public Sub SplitSampleWritesCoarseAndFineRecords()
        NewDataFolder()
        Dim Before = Lines(Project)
        Dim Main = Start()
        Run(Sub()
                Main.ts1butNewSample.PerformClick()
                NewSample().chkSplit.Checked = True
                NewSample().txtNewSample.Text = "1000"
                NewSample().butOK.PerformClick()
            End Sub)
        ' 1000 is already a record in the project, so OK only shows this message and the dialog
        ' stays up for the second try below.
        Assert.Equal({"This sample already exists.  You must create a new sample."}, Messages)
        Assert.Equal(Before, Lines(Project))
        ' LastSample.txt still holds 1030, the last sample before the refused attempt.
        Assert.Equal("1030", Lines("LastSample.txt")(0))
        Messages.Clear()
        Run(Sub()
                NewSample().txtNewSample.Text = "1060"
                NewSample().butOK.PerformClick()
            End Sub)
        ' A split sample is written as two records, "_coarse" and "_fine", each with a zero total,
        ' and they are the last six lines of the file.
        Assert.Equal({"@1060_coarse", "Total Abundance:                            [    0]", "...", "@1060_fine", "Total Abundance:                            [    0]", "..."}, Lines(Project).Skip(Lines(Project).Length - 6))
        Assert.Equal("", Module1.SampleID)
        ' The combo lists the two halves as separate samples after the existing 1000 and 1030.
        Run(Sub() Assert.Equal({"1000", "1030", "1060_coarse", "1060_fine"}, Main.cboSamples.Items.Cast(Of String).ToArray()))
        Assert.Empty(Messages)

        ' A LastSample.txt that can't be written is reported.
        File.Delete(Path.Combine(Module1.BugWinDir, "LastSample.txt"))
        ' A directory under the same name makes any write of LastSample.txt fail, which drives the
        ' error path of the next new sample.
        Directory.CreateDirectory(Path.Combine(Module1.BugWinDir, "LastSample.txt"))
        Run(Sub()
                Main.ts1butNewSample.PerformClick()
                NewSample().chkSplit.Checked = False
                NewSample().txtNewSample.Text = "1090"
                NewSample().butOK.PerformClick()
            End Sub)
        ' Exactly one message is expected, and it must start with the save error text.
        Assert.StartsWith("Error saving . ", Messages.Single())
    End Sub

    <Fact>
    Public Sub CountsChangeFromTheMenusAndTypedCells()
        Dim Main = StartInNewSample()
        Run(Sub()
                ClickCell(Main.DataGridMiniDict, 2, 0)
                ' On row 2, +10 gives 10, then +100 and -1 give 10 + 100 - 1 = 109, and the "0"
                ' item resets the count to 0.
                MiniMenu(Main, "+10")
                Assert.Equal(10, Module1.Fossil(2).BugCount)
                MiniMenu(Main, "+100")
                MiniMenu(Main, "-1")
                Assert.Equal(109, Module1.Fossil(2).BugCount)
                MiniMenu(Main, "0")
                Assert.Equal(0, Module1.Fossil(2).BugCount)

                Main.DataGridMiniDict.CurrentCell = Main.DataGridMiniDict.Rows(2).Cells(1)
                Main.DataGridMiniDict.CurrentCell.Value = "25"
                ' Typing into the count column alone does not reach the counts; the CellEndEdit
                ' event raised here carries the typed 25 into Fossil(2).
                Raise(Main.DataGridMiniDict, "CellEndEdit", New DataGridViewCellEventArgs(1, 2))
                Assert.Equal(25, Module1.Fossil(2).BugCount)

                ' The context menu counts the taxon right-clicked, not the one clicked before.
                ClickCell(Main.DataGridMiniDict, 3, 0, MouseButtons.Right)
                MiniMenu(Main, "+10")
                Assert.Equal({25, 10}, {Module1.Fossil(2).BugCount, Module1.Fossil(3).BugCount})

                Main.butShowMaster.PerformClick()
                Main.DataGridMastDict.CurrentCell = Main.DataGridMastDict.Rows(0).Cells(0)
                ' The master dictionary is counted through its own menu items once a cell has been
                ' clicked: +1, +1, -1 leaves Fossil(0) at 1.
                Raise(Main.DataGridMastDict, "CellMouseClick", New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                Main.mnuCountPlus1.PerformClick()
                Main.mnuCountPlus1.PerformClick()
                Main.mnuCountMinus1.PerformClick()
                Assert.Equal(1, Module1.Fossil(0).BugCount)
                ' The total 36 is 25 on row 2, plus 10 on row 3, plus 1 from the master
                ' dictionary.
                Assert.Equal("Total:  36", Main.statlblTotAbund.Text)
            End Sub)
        ' Both changed taxa reach the backup .sam file without a save, left-aligned in brackets.
        Assert.Contains("=Cyclicargolithus floridanus               [25   ]  0200000000", Lines("Crazy Cat MC 999 TX1 ST2\1060.sam"))
        Assert.Contains("=Discoaster brouweri                       [10   ]  0200000000", Lines("Crazy Cat MC 999 TX1 ST2\1060.sam"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>A category from the context menu sets the count that Setup gives it and shows its symbol.</summary>
    <Fact>
    Public Sub AbundanceCategoriesSetTheirCountAndSymbol()
        Dim Main = StartInNewSample()
        Run(Sub()
                ClickCell(Main.DataGridMiniDict, 3, 0)
                ' Rare sets a count of 1 and shows "R" in the count cell; Common then replaces
                ' both the count and the symbol.
                MiniMenu(Main, "Rare")
                Assert.Equal(1, Module1.Fossil(3).BugCount)
                Assert.Equal("R", Main.DataGridMiniDict.Rows(3).Cells(1).Value)
                MiniMenu(Main, "Common")
                Assert.Equal("C", Main.DataGridMiniDict.Rows(3).Cells(1).Value)
            End Sub)
        SaveSample(Main)
        ' In the saved record the category name fills the comment field, and the count Common
        ' gave, 20, stays in the brackets.
        Assert.Contains("=Discoaster brouweri             Common    [   20]  0200000000", Record("1060"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>In symbol display a click shows the symbol of the range that holds the count.</summary>
    <Fact>
    Public Sub SymbolDisplayShowsTheRangeOfTheCount()
        Dim Main = StartInNewSample()
        Run(Sub()
                ' Switching the module's display mode to symbols before counting makes the grid
                ' show a symbol instead of the number.
                Module1.CountDisplayMode = "SYMBS"
                For Click = 1 To 4
                    ' Four clicks bring row 3's count to 4, and the cell shows "F" for it.
                    ClickCell(Main.DataGridMiniDict, 3, 0)
                Next
                Assert.Equal("F", Main.DataGridMiniDict.Rows(3).Cells(1).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub CountsAreMultipliedAllOrOneTaxon()
        Dim Main = StartInNewSample()
        Run(Sub()
                For Click = 1 To 3
                    ClickCell(Main.DataGridMiniDict, 1, 0)
                Next
                ClickCell(Main.DataGridMiniDict, 8, 0)
                ClickCell(Main.DataGridMiniDict, 4, 0, MouseButtons.Right)
                ' Row 4 is flagged questionable and row 5 flagged "+"; the asserts below show
                ' these as the counts -1 and -2.
                Main.mnuFlagQuestionable2.PerformClick()
                ClickCell(Main.DataGridMiniDict, 5, 0, MouseButtons.Right)
                Main.mnuFlagsPlus.PerformClick()
                Main.Multiply_2.PerformClick()
                ' Multiply by 2 doubles only real counts: 3 becomes 6 and 1 becomes 2, while the
                ' flag values -1 and -2 are left as they are.
                Assert.Equal({6, 2, -1, -2}, {Module1.Fossil(1).BugCount, Module1.Fossil(8).BugCount, Module1.Fossil(4).BugCount, Module1.Fossil(5).BugCount})
                Main.UserMultiplierText.Text = "3"
                ' The typed multiplier is applied on Enter's KeyUp: 6 × 3 = 18 and 2 × 3 = 6.
                Raise(Main.UserMultiplierText, "KeyUp", New KeyEventArgs(Keys.Enter))
                Assert.Equal({18, 6}, {Module1.Fossil(1).BugCount, Module1.Fossil(8).BugCount})
                Main.DataGridMiniDict.CurrentCell = Main.DataGridMiniDict.Rows(1).Cells(0)
                Main.txtMultiplyIndivBugCount.Text = "10"
                ' The individual multiplier applies only to the taxon in the current cell, row 1:
                ' 18 × 10 = 180, while row 8 stays 6.
                Raise(Main.txtMultiplyIndivBugCount, "KeyUp", New KeyEventArgs(Keys.Enter))
                Assert.Equal({180, 6}, {Module1.Fossil(1).BugCount, Module1.Fossil(8).BugCount})
                ' The total is 180 + 6 = 186; the two flag values are not added to it.
                Assert.Equal("Total:  186", Main.statlblTotAbund.Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub FlagsOccurrencesAndCommentsAreSaved()
        Dim Main = StartInNewSample()
        Run(Sub()
                ClickCell(Main.DataGridMiniDict, 4, 0, MouseButtons.Right)
                Main.mnuFlagQuestionable2.PerformClick()
                ClickCell(Main.DataGridMiniDict, 5, 0, MouseButtons.Right)
                Main.mnuFlagsPlus.PerformClick()
                ClickCell(Main.DataGridMiniDict, 6, 0)
                Main.mnuImpFirstOcc.PerformClick()
                ClickCell(Main.DataGridMiniDict, 7, 0)
                Main.mnuSigReocc.PerformClick()
                ClickCell(Main.DataGridMiniDict, 1, 0)
                ' The mouse enters row 1's cell before the comment is typed, and Enter's KeyUp
                ' stores the comment against that taxon.
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 1))
                Main.txtSpeciesCommentTxtBox.Text = "very common here"
                Raise(Main.txtSpeciesCommentTxtBox, "KeyUp", New KeyEventArgs(Keys.Enter))
            End Sub)
        Dim Viewed = SaveSample(Main)
        Assert.Contains("Significant Reoccurrence: Reticulofenestra pseudoumbilicus", Viewed)
        ' Flagged taxa are saved with "?" or "+" in the brackets and count nothing toward the
        ' total of 3. The first-occurrence and reoccurrence taxa are each listed on their own
        ' line, and the comment is cut to its first ten characters, "very commo".
        Assert.Equal({"Sample Type: Ditch Cuttings", "Sample Size: 10 g",
                      "Important First Occurrence: Helicosphaera carteri",
                      "Significant Reoccurrence: Reticulofenestra pseudoumbilicus",
                      "=Coccolithus pelagicus           very commo[    1]  0200000000",
                      "-Discoaster hamatus                        [  ?  ]  1200000000",
                      "-Discoaster kugleri                        [  +  ]  1200000000",
                      "=Helicosphaera carteri                     [    1]  0200000000",
                      "=Reticulofenestra pseudoumbilicus          [    1]  0200000000",
                      "Total Abundance:                           [    3]", "..."}, Record("1060"))

        ' Re-opened and saved again, the sample keeps its occurrences; another sample gets none.
        ResavedUnchanged(Main, "1060", "1000")
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SampleAttributesAreSaved()
        Dim Main = StartInNewSample()
        ' Written after the sample starts but before the comments dialog opens; the dialog lists
        ' the zones from this file's rows in file order, NN5 then NN4.
        File.WriteAllText(Path.Combine(Module1.BugWinDir, "Nanno Zones.csv"), "Zone,Upper,Lower" & vbCrLf & "NN5,Sphenolithus heteromorphus,Helicosphaera ampliaperta" & vbCrLf & "NN4,Helicosphaera ampliaperta,Sphenolithus belemnos" & vbCrLf)
        WhenShown("frmLithology", Sub(F)
                                      Dim L = CType(F, frmLithology)
                                      L.txtLith1.Text = "70"
                                      L.txtLith4.Text = "30"
                                      L.txtLithAccessories.Text = "pyrite"
                                      L.cmdOK.PerformClick()
                                  End Sub)
        Run(Sub() Main.toolbutLithology.PerformClick())
        WhenShown("frmBiostratComments", Sub(F)
                                             Dim B = CType(F, frmBiostratComments)
                                             ' Choosing index 1, NN4, fills the lower species from
                                             ' that row's third column.
                                             Assert.Equal({"NN5", "NN4"}, B.cboZone_Short.Items.Cast(Of String).ToArray())
                                             B.cboZone_Short.SelectedIndex = 1
                                             Assert.Equal("Sphenolithus belemnos", B.txtGenusSpeciesLower.Text)
                                             B.txtPrimaryBiostratComment.Text = "Top NN5"
                                             B.txtSecondaryComment.Text = "some reworking"
                                             B.txtZone.Text = "NN5"
                                             B.txtAge.Text = "Middle Miocene"
                                             B.txtMa.Text = "14.5"
                                             B.txtFormation.Text = "Example Fm"
                                             B.txtEvent.Text = "LO S. heteromorphus"
                                             B.cmdOK.PerformClick()
                                         End Sub)
        Run(Sub() Main.toolbutBiostratComment.PerformClick())
        WhenShown("frmBathymetry", Sub(F)
                                       CType(F, frmBathymetry).RadioButton3.Checked = True
                                       CType(F, frmBathymetry).cmdOK.PerformClick()
                                   End Sub)
        Run(Sub() Main.toolbutPaleoBath.PerformClick())
        WhenShown("frmSampAttribs", Sub(F)
                                        Dim A = CType(F, frmSampAttribs)
                                        ' The radio buttons chosen here come out in the record as
                                        ' Sidewall Core, 50 g and Good preservation.
                                        A.radSampType1.Checked = True
                                        A.radSampSize2.Checked = True
                                        A.radSampPres0.Checked = True
                                        A.txtScaleFactor.Text = "2"
                                        A.Button1.PerformClick()
                                    End Sub)
        Run(Sub()
                Main.toolbutSampAttribs.PerformClick()
                Main.cmbConfidence.Text = "High"
                Main.txtSequence.Text = "S1"
                Main.dgvFootnotes.Rows.Add("Caved material")
                ' One count is made so the record also carries a taxon line and a total of 1.
                ClickCell(Main.DataGridMiniDict, 1, 0)
            End Sub)
        SaveSample(Main)
        ' The expected order puts the primary comment first with "!", the header attributes next,
        ' then the counts and total, then lithology with "$", the accessories, footnotes with "*",
        ' and "..." last.
        Assert.Equal({"! Top NN5", "Confidence: High", "Sequence: S1", "Secondary Comment: some reworking", "Sample Type: Sidewall Core", "Sample Size: 50 g",
                      "Sample Preservation: Good", "Scale Factor: 2", "Bathymetry: 3 - Outer Neritic (100-200 m)",
                      "Zone: NN5", "Age: Middle Miocene", "Ma: 14.5", "Formation: Example Fm", "Event: LO S. heteromorphus",
                      "=Coccolithus pelagicus                     [    1]  0200000000",
                      "Total Abundance:                           [    1]", "$ Lithology: 70% Sand,30% Shale,",
                      "Lithologic Accessories: pyrite", "*Caved material", "..."}, Record("1060"))

        ' Re-opened and saved again, the record stays as it was, and 1000 takes none of its accessories; the next sample carries none of it.
        ResavedUnchanged(Main, "1060", "1000")
        ' Starting another new sample takes the next ID, 1090, which the record check below uses.
        Run(Sub()
                Main.ts1butNewSample.PerformClick()
                NewSample().butOK.PerformClick()
                ClickCell(Main.DataGridMiniDict, 1, 0)
            End Sub)
        SaveSample(Main)
        ' None of the attribute lines set for 1060 may carry over into 1090.
        Assert.Empty(Record("1090").Where(Function(L) L.StartsWith("Confidence") Or L.StartsWith("Sequence") Or L.StartsWith("Scale") Or L.StartsWith("Bathymetry")))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Cancel in the final sample view returns to the open sample unsaved, from every way of closing it.</summary>
    <Fact>
    Public Sub CancelInTheFinalViewKeepsTheSampleOpen()
        Dim Main = StartInNewSample()
        Dim Before = Lines(Project)
        For Each Closer As Action In {Sub() Main.mnuCloseSample.PerformClick(), Sub() Main.ts1butCloseSaveCurrentSample.PerformClick(),
                                      Sub() Main.butSaveCurrentSample.PerformClick(), Sub() Main.ts1butNewSample.PerformClick()}
            ' Each closing path gets its own Cancel handler, registered anew for every pass of the
            ' loop.
            WhenShown("frmFinalSampleView", Sub(F) CType(F, frmFinalSampleView).cmdCancel.PerformClick())
            Run(Closer)
            ' After Cancel, 1060 is still the open sample and the project file is untouched.
            Assert.Equal("1060", Module1.SampleID)
            Assert.Equal(Before, Lines(Project))
        Next
        ' Cancel on the New Sample path must not go on to show the New Sample form.
        Run(Sub() Assert.False(NewSample().Visible))

        WhenShown("frmFinalSampleView", Sub(F) CType(F, frmFinalSampleView).cmdContinueSaveClose.PerformClick())
        Run(Sub() Main.butSaveCurrentSample.PerformClick())
        ' Saving once after the cancels writes the record exactly once.
        Assert.Equal(1, Lines(Project).Count(Function(L) L = "@1060"))
        Assert.Equal("", Module1.SampleID)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The New Sample button saves the open sample once, then offers the next one.</summary>
    <Fact>
    Public Sub NewSampleButtonSavesAndGoesOnToTheNextSample()
        Dim Main = StartInNewSample()
        WhenShown("frmFinalSampleView", Sub(F) CType(F, frmFinalSampleView).cmdContinueSaveClose.PerformClick())
        Run(Sub() Main.ts1butNewSample.PerformClick())
        Assert.Equal(1, Lines(Project).Count(Function(L) L = "@1060"))
        Run(Sub()
                Assert.True(NewSample().Visible)
                ' 1090 is the saved 1060 plus the interval of 30.
                Assert.Equal("1090", NewSample().txtNewSample.Text)
            End Sub)
    End Sub

    ''' <summary>A re-opened sample, changed and saved again, replaces its record in place; nothing else in the file changes.
    ''' The last sample's record has lost its closing line: it opens and is saved with it.</summary>
    <Fact>
    Public Sub ReopenedSampleIsReplacedInPlace()
        NewDataFolder()
        Dim Before = Lines(Project)
        ' The file is rewritten without its last line, so the last record, 1030, lacks its closing
        ' line.
        File.WriteAllLines(Path.Combine(Module1.BugWinDir, Project), Before.Take(Before.Length - 1))
        Dim Main = Start()
        Run(Sub()
                Main.cboSamples.SelectedItem = "1000"
                ' Sample 1000 opens with 12 on row 1; one click makes it 13, and its total goes
                ' from 28 to 29.
                Assert.Equal(12, Module1.Fossil(1).BugCount)
                ClickCell(Main.DataGridMiniDict, 1, 0)
            End Sub)
        SaveSample(Main)
        ' Expected is the original file with only those two bracketed numbers changed, so the
        ' record must be replaced where it stood, not appended.
        Dim Expected = Before.Select(Function(L) L.Replace("[   12]", "[   13]").Replace("[   28]", "[   29]")).ToArray()
        ' After 1000 is saved the file still lacks its last line, which shows the save leaves
        ' 1030's record as it was.
        Assert.Equal(Expected.Take(Before.Length - 1), Lines(Project))
        Run(Sub() Main.cboSamples.SelectedItem = "1030")
        SaveSample(Main)
        ' Saving 1030 brings the file back to full length with its closing line.
        Assert.Equal(Expected, Lines(Project))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AbortDropsTheSampleUnsaved()
        Dim Main = StartInNewSample()
        Dim Before = Lines(Project)
        Run(Sub() ClickCell(Main.DataGridMiniDict, 1, 0))
        ' The answer is queued before the abort so the confirmation it asks is answered "Yes".
        AnswerMessage("Yes")
        Run(Sub() Raise(Main.mnuAbortCurrentSample, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Assert.Equal("", Module1.SampleID)
        ' The abort clears the count as well as the open sample, and the project file is
        ' unchanged.
        Assert.Equal(0, Module1.Fossil(1).BugCount)
        Assert.Equal(Before, Lines(Project))

        ' Aborting a re-opened sample leaves the next new sample a new one, appended when saved.
        Run(Sub() Main.cboSamples.SelectedItem = "1000")
        AnswerMessage("Yes")
        Run(Sub()
                Raise(Main.mnuAbortCurrentSample, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                Main.ts1butNewSample.PerformClick()
                NewSample().butOK.PerformClick()
            End Sub)
        SaveSample(Main)
        ' The next new sample is 1090, after the aborted 1060, and it is appended with the default
        ' attributes and a zero total.
        Assert.Equal(Before.Concat({"@1090", "Sample Type: Ditch Cuttings", "Sample Size: 10 g", "Total Abundance:                           [    0]", "..."}), Lines(Project))

        ' An aborted sample's lithology, accessories, footnotes and counting time go into no other sample.
        WhenShown("frmLithology", Sub(F)
                                      CType(F, frmLithology).txtLithAccessories.Text = "pyrite"
                                      CType(F, frmLithology).cmdOK.PerformClick()
                                  End Sub)
        Run(Sub()
                Main.cboSamples.SelectedItem = "1000"
                Main.toolbutLithology.PerformClick()
                Main.dgvFootnotes.Rows.Add("Caved material")
                ' One timer tick is counted against the re-opened 1000 before it is aborted.
                Raise(Main.Timer1, "Tick", EventArgs.Empty)
            End Sub)
        AnswerMessage("Yes")
        Run(Sub() Raise(Main.mnuAbortCurrentSample, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Dim Saved = Lines(Project)
        Run(Sub()
                Main.cboSamples.SelectedItem = "1090"
                Raise(Main.Timer1, "Tick", EventArgs.Empty)
                ' One tick after opening 1090 reads 0:01, so the tick spent on the aborted sample
                ' was not carried over.
                Assert.Equal("Time: 0:01", Main.statlblTimer.Text)
            End Sub)
        SaveSample(Main)
        ' Saving 1090 leaves the file as it was, so no lithology accessory or footnote from the
        ' aborted sample reached it.
        Assert.Equal(Saved, Lines(Project))
    End Sub

    ''' <summary>Delete removes the chosen record from its "@" line through its "." line, and refuses the open sample.</summary>
    <Fact>
    Public Sub DeleteRemovesTheRecordAndRefusesTheOpenSample()
        NewDataFolder()
        Dim Before = Lines(Project)
        Dim Main = Start()
        WhenShown("frmDeleteSample", Sub(F)
                                         Dim D = CType(F, frmDeleteSample)
                                         Assert.Equal({"1000", "1030"}, D.lstSamples.Items.Cast(Of String).ToArray())
                                         D.lstSamples.SelectedItem = "1000"
                                         D.cmdDelete.PerformClick()
                                         D.cmdClose.PerformClick()
                                     End Sub)
        Run(Sub() Main.DeleteExistingSampleToolStripMenuItem.PerformClick())
        ' The first 12 lines come before record 1000, so the expected file keeps them and resumes
        ' at "@1030".
        Assert.Equal(Before.Take(12).Concat(Before.SkipWhile(Function(L) L <> "@1030")).ToArray(), Lines(Project))
        Run(Sub() Assert.Equal({"1030"}, Main.cboSamples.Items.Cast(Of String).ToArray()))

        Run(Sub() Main.cboSamples.SelectedItem = "1030")
        WhenShown("frmDeleteSample", Sub(F)
                                         CType(F, frmDeleteSample).lstSamples.SelectedItem = "1030"
                                         CType(F, frmDeleteSample).cmdDelete.PerformClick()
                                         CType(F, frmDeleteSample).cmdClose.PerformClick()
                                     End Sub)
        Run(Sub() Main.DeleteExistingSampleToolStripMenuItem.PerformClick())
        ' Deleting the open sample is refused with this message, and its record stays in the file.
        Assert.Equal({"Sample 1030 is open.  Close it before deleting it."}, Messages)
        Assert.Contains("@1030", Lines(Project))
    End Sub

    ''' <summary>Each Recover Now in the dialog adds its samples to what the earlier ones recovered.</summary>
    <Fact>
    Public Sub BackupSamplesAreRecovered()
        Dim Main = StartInNewSample()
        For Each Id In {"1060", "1090"}
            ' For 1090 a second new sample is started; each pass counts once and then aborts with
            ' Yes, which leaves a .sam backup but no project record.
            If Id = "1090" Then Run(Sub()
                                        Main.ts1butNewSample.PerformClick()
                                        NewSample().butOK.PerformClick()
                                    End Sub)
            Run(Sub() ClickCell(Main.DataGridMiniDict, 1, 0))
            AnswerMessage("Yes")
            Run(Sub() Raise(Main.mnuAbortCurrentSample, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Next
        Assert.DoesNotContain("@1060", Lines(Project))
        ' 1000 is recovered over its record in the file, which holds a blank line.
        Dim Old = Lines(Project)
        ' Sam is the backup for 1000, the "@1000" line plus its record with 12 raised to 13, so it
        ' has exactly as many lines as the record in the file.
        Dim Sam = {"@1000"}.Concat(Record("1000")).Select(Function(L) L.Replace("[   12]", "[   13]")).ToArray()
        File.WriteAllLines(Path.Combine(Module1.BugWinDir, Path.GetFileNameWithoutExtension(Project), "1000.sam"), Sam)
        ' A blank line is put right after "@1000", inside that record.
        File.WriteAllLines(Path.Combine(Module1.BugWinDir, Project), Old.Take(13).Concat({""}).Concat(Old.Skip(13)))

        WhenShown("frmRecoverBakSamps", Sub(F)
                                            Dim R = CType(F, frmRecoverBakSamps)
                                            ' All three backups are offered, sorted by name here
                                            ' because the asserted list is ordered before
                                            ' comparison.
                                            Assert.Equal({"1000.sam", "1060.sam", "1090.sam"}, R.CheckedListBox1.Items.Cast(Of String).OrderBy(Function(I) I).ToArray())
                                            R.CheckedListBox1.SetItemChecked(R.CheckedListBox1.Items.IndexOf("1000.sam"), True)
                                            R.cmdRecoverNow.PerformClick()
                                            ' Each Recover Now runs with only one item checked, so
                                            ' every pass has to add to the earlier result instead
                                            ' of replacing it.
                                            R.CheckedListBox1.SetItemChecked(R.CheckedListBox1.Items.IndexOf("1000.sam"), False)
                                            R.CheckedListBox1.SetItemChecked(R.CheckedListBox1.Items.IndexOf("1060.sam"), True)
                                            R.cmdRecoverNow.PerformClick()
                                            R.CheckedListBox1.SetItemChecked(R.CheckedListBox1.Items.IndexOf("1060.sam"), False)
                                            R.CheckedListBox1.SetItemChecked(R.CheckedListBox1.Items.IndexOf("1090.sam"), True)
                                            R.cmdRecoverNow.PerformClick()
                                            R.cmdExit.PerformClick()
                                        End Sub)
        Run(Sub() Main.RecoverBackupSamplesToolStripMenuItem.PerformClick())
        ' The expected file drops the old 1000 record, blank line included, and appends the
        ' recovered 1000, then 1060, then 1090. Each recovered record takes the backup's
        ' left-aligned count.
        Assert.Equal(Old.Take(12).Concat(Old.Skip(12 + Sam.Length)).Concat(Sam).Concat(
                     {"@1060", "Sample Type: Ditch Cuttings", "Sample Size: 10 g", "=Coccolithus pelagicus                     [1    ]  0200000000", "...",
                      "@1090", "Sample Type: Ditch Cuttings", "Sample Size: 10 g", "=Coccolithus pelagicus                     [1    ]  0200000000", "..."}), Lines(Project))
        ' Only the confirmation prompts are allowed in Messages.
        Assert.Empty(Messages.Where(Function(M) Not M.StartsWith("Are you SURE")))
    End Sub

    <Fact>
    Public Sub SortPutsTheSamplesInOrder()
        Dim Folder = NewDataFolder()
        ' Two samples share a top depth; the last has lost its closing "..." line.
        File.AppendAllLines(Path.Combine(Folder, Project), {"@1060-1090", "Sample Type: Core", "...", "@1060-1070", "Sample Type: Core"})
        Dim Before = Lines(Project)
        ' Reordered as header, record 1030, record 1000, then the two 1060 records, so that 1030
        ' comes before 1000.
        File.WriteAllLines(Path.Combine(Folder, Project), Before.Take(12).Concat(Before.SkipWhile(Function(L) L <> "@1030").TakeWhile(Function(L) L <> "@1060-1090")).
                           Concat(Before.Skip(12).TakeWhile(Function(L) L <> "@1030")).Concat(Before.SkipWhile(Function(L) L <> "@1060-1090")))
        Dim Main = Start()
        ' Opening the project reports the first sample found out of order.
        Assert.Equal({"1030 is out of order.  You must sort the samples in the Project before composing charts and exports."}, Messages)
        WhenShown("frmSortSamples", Sub(F)
                                        CType(F, frmSortSamples).btnSortSamples.PerformClick()
                                        CType(F, frmSortSamples).cmdExit.PerformClick()
                                    End Sub)
        Run(Sub() Main.ToolStripMenuItem1.PerformClick())
        ' After sorting, the records are back in Before's order, 1000, 1030, 1060-1090, 1060-1070,
        ' with blank lines removed.
        Assert.Equal(Before.Where(Function(L) L.Trim <> ""), Lines(Project))
    End Sub
    <Fact>
    Public Sub BeepsOnceWhenTheTotalReachesTheSetValue()
        Dim Main = StartInNewSample()
        Run(Sub()
                ' With the beep set at 3, the two counts on row 1 make a total of 2 and no beep;
                ' the count on row 2 makes 3 and sets the flag.
                Module1.BeepTotAbund = 3
                ClickCell(Main.DataGridMiniDict, 1, 0)
                ClickCell(Main.DataGridMiniDict, 1, 0)
                Assert.False(Module1.HasBeepedForTotal)
                ClickCell(Main.DataGridMiniDict, 2, 0)
                Assert.True(Module1.HasBeepedForTotal)
            End Sub)
    End Sub
End Class
