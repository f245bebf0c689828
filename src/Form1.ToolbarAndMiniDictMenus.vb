' Event handlers on the main form for the mini dictionary grid, the toolbar and the menus. The
' color menu items store a chosen color and its name in shared fields and then call
' ChangeGridTextColor. Clicks on a taxon cell in the mini dictionary grid look up the matching
' Fossil entry, raise its BugCount, and write the new count or an abundance symbol into the cell
' to its right. They then call UpdateDataGridCurrentSamp and BackUpSample. Both grid handlers
' first offer to apply pending Master Dictionary edits. Most other handlers open modal dialogs,
' several of them only when SampleID is non-blank, or show one group box at a time inside
' SplitContainer1.Panel2, sized from that panel.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '********************************** MINIDIC GRID ****************************************************************************
    Private Sub BlueMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlueMiniDicText.Click
        ' Every color item below follows this pattern: a Color from a known color name, the same
        ' name as text, then ChangeGridTextColor. A new color item needs both assignments kept in
        ' step with each other.
        SelectedColor = System.Drawing.Color.FromName("Blue")
        SelectedColorText = "Blue"
        ChangeGridTextColor()
    End Sub
    Private Sub GreenMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GreenMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Green")
        SelectedColorText = "Green"
        ChangeGridTextColor()
    End Sub
    Private Sub OrangeMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrangeMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Orange")
        SelectedColorText = "Orange"
        ChangeGridTextColor()
    End Sub
    Private Sub YellowMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles YellowMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Yellow")
        SelectedColorText = "Yellow"
        ChangeGridTextColor()
    End Sub
    Private Sub AzureMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AzureMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Azure")
        SelectedColorText = "Azure"
        ChangeGridTextColor()
    End Sub
    Private Sub BeigeMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BeigeMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Beige")
        SelectedColorText = "Beige"
        ChangeGridTextColor()
    End Sub
    Private Sub ChartreuseMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartreuseMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Chartreuse")
        SelectedColorText = "Chartreuse"
        ChangeGridTextColor()
    End Sub
    Private Sub ChocolateMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChocolateMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Chocolate")
        SelectedColorText = "Chocolate"
        ChangeGridTextColor()
    End Sub
    Private Sub CoralMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoralMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Coral")
        SelectedColorText = "Coral"
        ChangeGridTextColor()
    End Sub
    Private Sub CyanMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CyanMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Cyan")
        SelectedColorText = "Cyan"
        ChangeGridTextColor()
    End Sub
    Private Sub DarkBlueMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DarkBlueMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("DarkBlue")
        SelectedColorText = "DarkBlue"
        ChangeGridTextColor()
    End Sub
    Private Sub ForestGreenMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForestGreenMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("ForestGreen")
        SelectedColorText = "ForestGreen"
        ChangeGridTextColor()
    End Sub
    Private Sub GoldMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoldMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Gold")
        SelectedColorText = "Gold"
        ChangeGridTextColor()
    End Sub
    Private Sub GrayMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrayMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Gray")
        SelectedColorText = "Gray"
        ChangeGridTextColor()
    End Sub

    Private Sub LavenderMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LavenderMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Lavender")
        SelectedColorText = "Lavender"
        ChangeGridTextColor()
    End Sub
    Private Sub PlumMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlumMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Plum")
        SelectedColorText = "Plum"
        ChangeGridTextColor()
    End Sub
    Private Sub BlackMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlackMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("Black")
        SelectedColorText = "Black"
        ChangeGridTextColor()
    End Sub
    Private Sub WhiteMiniDicText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WhiteMiniDicText.Click
        SelectedColor = System.Drawing.Color.FromName("White")
        SelectedColorText = "White"
        ChangeGridTextColor()
    End Sub
    Private Sub toolbutGridSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolbutGridSettings.Click
        ' The row count is preloaded into the dialog's text box so it opens showing the current
        ' setting.
        frmGridSettings.txtNumRows.Text = NumGridRows
        frmGridSettings.ShowDialog()
    End Sub
    Private Sub toolbutSortMiniDic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolbutSortMiniDic.Click
        frmSortMinidic.ShowDialog()
    End Sub
    Private Sub toolbutRefreshMinidic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolbutRefreshMinidic.Click
        LoadMiniDict()
    End Sub
    Private Sub toolbutSetup_Click(sender As System.Object, e As System.EventArgs) Handles toolbutSetup.Click
        RunSetup()
    End Sub
    Private Sub toolbutLithology_Click(sender As System.Object, e As System.EventArgs) Handles toolbutLithology.Click
        ' Trim makes a whitespace-only SampleID count as no sample.
        If Trim(SampleID) = "" Then
            MsgBox("Must be in a sample to assign Lithology")
            Exit Sub
        End If
        frmLithology.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the cell from CurrentCellAddress rather than from the mouse position. Columns come in
    ''' pairs: an even-indexed column holds a taxon name or abbreviation, and the odd column to its
    ''' right holds that taxon's count. For example, a click on row 3, column 2 reads the name from
    ''' (3,2) and writes the count to (3,3).
    ''' </summary>
    Private Sub DataGridMiniDict_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridMiniDict.MouseClick

        Dim LastRow As Integer
        Dim LastCol As Integer
        Dim i, j As Integer
        Dim TestStr As String

        LastRow = DataGridMiniDict.CurrentCellAddress.Y
        LastCol = DataGridMiniDict.CurrentCellAddress.X
        '******************************** SET MODE As EDITABLE OR NOT ********************************************
        On Error GoTo DontWantAnError
        ' Odd (count) columns are made editable so counts can be typed by hand, and even (name)
        ' columns are locked. With no current cell the address is -1. In VB, -1 Mod 2 is -1, which
        ' is not 0, so that case takes the odd-column path and leaves at the early exit below.
        If LastCol Mod 2 <> 0 Then
            DataGridMiniDict.ReadOnly = False
        End If
        If LastCol Mod 2 = 0 Then
            DataGridMiniDict.ReadOnly = True
        End If
        ' Answering Yes applies the edits. Any other answer, including Cancel, only clears the
        ' flag, so the prompt is not repeated and the edits stay unapplied.
        If MasterDictHasChanged = True Then
            'if we've changed the Master, are we are about to lose changes?
            If MsgBox("You edited your Master Dictionary and did not apply changes. Apply changes now?", vbYesNoCancel, "Apply Changes?") = vbYes Then
                ApplyMastDictChanges()
                MasterDictHasChanged = False
            Else
                MasterDictHasChanged = False
            End If
        End If
        'record current cell cordinates for later reference when scrolling 
        CurrentMiniDictX = DataGridMiniDict.CurrentCellAddress.X
        CurrentMiniDictY = DataGridMiniDict.CurrentCellAddress.Y
        ' Switches the right-hand panel back to the current-sample view on every grid click.
        grpBugWinEditor.Visible = False
        grpCurrentSample.Visible = True
        '******************************* OTHERWISE,  READ-ONLY, SO DO STANDARD PROCEDURE: ***********************************
        If LastCol Mod 2 <> 0 Then
            Exit Sub
        End If
        If LastCol Mod 2 = 0 Then
            CurrentMiniDictRow = LastRow
            CurrentMiniDictCol = LastCol
            ' A right click selects the taxon for the context menu without counting it.
            If e.Button = System.Windows.Forms.MouseButtons.Left Or e.Button = System.Windows.Forms.MouseButtons.Right Then
                TestStr = Trim(DataGridMiniDict.Rows(LastRow).Cells(LastCol).Value)
                ' Linear search of the first NumInMast entries, matching either the abbreviation
                ' or the full name, since the cell may show either. The first match wins, so if
                ' the Master Dictionary has duplicates only the lowest index is counted.
                For j = 0 To NumInMast - 1
                    If TestStr = Trim(Fossil(j).Abbrev) Or TestStr = Trim(Fossil(j).SpecName) Then
                        CurrentBugIndex = j 'Identify taxon data.
                        CurrentlySelectedBug = Trim(Fossil(j).SpecName)
                        ' Without an open sample, or on a right click, the taxon is only selected:
                        ' CurrentBugIndex and CurrentlySelectedBug are set but nothing is counted.
                        If Trim(SampleID) = "" Or e.Button = System.Windows.Forms.MouseButtons.Right Then Exit Sub
                        '******************Update the Minidict cell *******************************
                        Fossil(j).BugCount = Fossil(j).BugCount + 1
                        ' "NUMS" mode shows the raw count. Otherwise the first of the ten bands
                        ' whose TaxLo..TaxHi range holds the count supplies the symbol. For
                        ' example, if TaxLo(1)=2 and TaxHi(1)=5, a count of 3 shows
                        ' TaxAbundSymb(1). If no band contains the count, the cell keeps its old
                        ' value.
                        If CountDisplayMode = "NUMS" Then
                            DataGridMiniDict.Rows(LastRow).Cells(LastCol + 1).Value = Fossil(j).BugCount
                        Else
                            For i = 0 To 9
                                If Fossil(j).BugCount >= TaxLo(i) And Fossil(j).BugCount <= TaxHi(i) Then
                                    ' CurrentMiniDictY/X were taken from the same
                                    ' CurrentCellAddress as LastRow/LastCol, so this writes to the
                                    ' same count cell as the NUMS branch.
                                    DataGridMiniDict.Rows(CurrentMiniDictY).Cells(CurrentMiniDictX + 1).Value = TaxAbundSymb(i)
                                    Exit For
                                End If
                            Next i
                        End If
                        '******************Update the Samp Dic Grid ******************
                        UpdateDataGridCurrentSamp()
                        '*****************backup the Sample *************************
                        BackUpSample()
                        '*************************************************************
                        lblCurrentBug.Text = CurrentlySelectedBug
                        ' Adds 1 to show a 1-based taxon number in place of the 0-based array
                        ' index.
                        lblCurrentBugNumber.Text = CurrentBugIndex + 1
                        lblCurrentBugCount.Text = Fossil(j).BugCount
                        Exit Sub
                    End If
                Next j
            End If
        End If
        ' Keeps normal completion from falling through into the error handler.
        Exit Sub
DontWantAnError:
        MsgBox("Error creating Mini Dic Grid. " & Err.Number & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Differs from the single-click handler in several ways. It always writes the raw count and
    ''' ignores CountDisplayMode. It does not change ReadOnly. It skips blank cells. It has no error
    ''' handler, so exceptions propagate. WinForms raises MouseClick for the first click of a
    ''' double-click, so a double-click on a name cell passes through both handlers.
    ''' </summary>
    Private Sub DataGridMiniDict_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridMiniDict.MouseDoubleClick
        Dim j As Integer
        Dim TestStr As String
        Dim LastRow, LastCol As Integer

        LastRow = DataGridMiniDict.CurrentCellAddress.Y
        LastCol = DataGridMiniDict.CurrentCellAddress.X
        If MasterDictHasChanged = True Then
            'if we've changed the Master, are we are about to lose changes?
            If MsgBox("You edited your Master Dictionary and did not apply changes. Apply changes now?", vbYesNoCancel, "Apply Changes?") = vbYes Then
                ApplyMastDictChanges()
                MasterDictHasChanged = False
            Else
                MasterDictHasChanged = False
            End If
        End If
        'is there a Sample loaded? 
        If Trim(SampleID) = "" Then
            MsgBox("You are not in a sample!")
        End If
        'record current cell cordinates for later reference when scrolling 
        CurrentMiniDictX = DataGridMiniDict.CurrentCellAddress.X
        CurrentMiniDictY = DataGridMiniDict.CurrentCellAddress.Y
        grpBugWinEditor.Visible = False
        grpCurrentSample.Visible = True
        ' Trim turns an empty or Nothing cell value into "", so clicks on empty cells do nothing
        ' beyond the panel switch above.
        If Trim(DataGridMiniDict.Rows(LastRow).Cells(LastCol).Value) <> "" Then
            If LastCol Mod 2 = 0 Then
                CurrentMiniDictRow = LastRow
                CurrentMiniDictCol = LastCol
                If e.Button = System.Windows.Forms.MouseButtons.Left Then
                    TestStr = Trim(DataGridMiniDict.Rows(LastRow).Cells(LastCol).Value)
                    For j = 0 To NumInMast - 1
                        If TestStr = Trim(Fossil(j).Abbrev) Or TestStr = Trim(Fossil(j).SpecName) Then
                            CurrentBugIndex = j 'Identify taxon data.
                            CurrentlySelectedBug = Trim(Fossil(j).SpecName)
                            If Trim(SampleID) = "" Then Exit For
                            '******************Update the Minidict cell *******************************
                            Fossil(j).BugCount = Fossil(j).BugCount + 1
                            DataGridMiniDict.Rows(LastRow).Cells(LastCol + 1).Value = Fossil(j).BugCount
                            '******************Update the Samp Dict Grid ******************
                            UpdateDataGridCurrentSamp()
                            '*****************backup the Sample *************************
                            BackUpSample()
                            '*************************************************************
                            lblCurrentBug.Text = CurrentlySelectedBug
                            lblCurrentBugNumber.Text = CurrentBugIndex + 1
                            lblCurrentBugCount.Text = Fossil(j).BugCount
                            Exit Sub
                        End If
                    Next j
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Asks for a .dic path in BugWinDir but keeps only the file name, without its folder, in
    ''' CurrentMini, and then clears the grid cells. No file is written here. On Cancel, CurrentMini
    ''' keeps its previous value, and the combo box and status label are still reset to it.
    ''' </summary>
    Private Sub CreateNewMiniDicToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateNewMiniDicToolStripMenuItem.Click
        On Error GoTo DontWantAnError
        SaveFileDialog1.FileName = Nothing
        SaveFileDialog1.InitialDirectory = BugWinDir & "\"
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "BugWin Data File (*.dic)|*.dic"
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            'record in variable CurrentMini the name of the new MiniDic file:
            CurrentMini = (New System.IO.FileInfo(SaveFileDialog1.FileName).Name)
            If (Trim(CurrentMini) <> "") Then
                ClearMiniDictCells()
            End If
        End If
        cboMiniDicts.Text = CurrentMini
        statlblMiniDic.Text = "Mini Dic: " & CurrentMini
        Exit Sub
DontWantAnError:
        'close any open files:
        FileClose()
        MsgBox("" & Err.Number & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Like the Create handler, only the chosen file's name is kept in CurrentMini. LoadMiniDict
    ''' runs even when the dialog is cancelled, so Cancel reloads whatever mini dictionary
    ''' CurrentMini already named.
    ''' </summary>
    Private Sub SelectMiniDictionaryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectMiniDictionaryToolStripMenuItem.Click
        Dim thePath As String
        Dim openFileDialog1 As New OpenFileDialog()

        On Error GoTo MiniDictError
        openFileDialog1.InitialDirectory = BugWinDir
        openFileDialog1.Filter = "BugWin Mini Dic (*.DIC)|*.DIC;*.dic"
        openFileDialog1.RestoreDirectory = True
        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            thePath = openFileDialog1.FileName
            'record in variable 'CurrentMini' the name of the new MiniDic file:
            CurrentMini = (New System.IO.FileInfo(thePath).Name)
        End If
        cboMiniDicts.Text = CurrentMini
        statlblMiniDic.Text = "Mini Dic: " & CurrentMini
        LoadMiniDict()

        Exit Sub
MiniDictError:
        MsgBox("Error selecting existing Project. " & Err.Number & " - " & Err.Description)
    End Sub
    Private Sub ExcelGraphicalChartingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcelGraphicalChartingToolStripMenuItem.Click
        On Error GoTo DontWantAnError
        ' The executable is looked up in BugWinDir. A missing file raises an error that the
        ' handler below reports.
        System.Diagnostics.Process.Start(BugWinDir & "\BW_XL_2k.exe")
        Exit Sub
DontWantAnError:
        MsgBox("Error Running BugWin to Excel Charting. " & Err.Number & " - " & Err.Description)
    End Sub
    Private Sub toolbutBiostratComment_Click(sender As System.Object, e As System.EventArgs) Handles toolbutBiostratComment.Click
        ' Biostrat comments need either a sample ID or an BELDEZO sample ID. The other sample dialogs
        ' check SampleID only.
        If Trim(SampleID) = "" And Trim(BELDEZO_Sample_ID) = "" Then
            MsgBox("You must be in a sample to add Biostrat data.")
            Exit Sub
        End If
        ' The current primary and secondary comment texts are copied into the dialog first, so it
        ' opens showing them.
        frmBiostratComments.txtPrimaryBiostratComment.Text = txtBiostrat.Text
        frmBiostratComments.txtSecondaryComment.Text = txtSecondaryComment.Text
        frmBiostratComments.ShowDialog()
    End Sub
    Public Sub toolbutPaleoBath_Click(sender As System.Object, e As System.EventArgs) Handles toolbutPaleoBath.Click
        ShowBathDialog()
    End Sub

    ''' <summary>
    ''' Unlike the lithology checks, SampleID is compared without Trim, so a whitespace-only ID
    ''' passes. The twelve buttons are labelled from BathNum and BathDescription indexes 0 to 11, so
    ''' both arrays need at least twelve entries. No error handler covers an index out of range
    ''' here.
    ''' </summary>
    Public Sub ShowBathDialog()
        If SampleID = "" Then
            MsgBox("Must be in a sample to assign paleobathymetry.")
            Exit Sub
        End If
        frmBathymetry.RadioButton1.Text = BathNum(0) + " - " + BathDescription(0)
        frmBathymetry.RadioButton2.Text = BathNum(1) + " - " + BathDescription(1)
        frmBathymetry.RadioButton3.Text = BathNum(2) + " - " + BathDescription(2)
        frmBathymetry.RadioButton4.Text = BathNum(3) + " - " + BathDescription(3)
        frmBathymetry.RadioButton5.Text = BathNum(4) + " - " + BathDescription(4)
        frmBathymetry.RadioButton6.Text = BathNum(5) + " - " + BathDescription(5)
        frmBathymetry.RadioButton7.Text = BathNum(6) + " - " + BathDescription(6)
        frmBathymetry.RadioButton8.Text = BathNum(7) + " - " + BathDescription(7)
        frmBathymetry.RadioButton9.Text = BathNum(8) + " - " + BathDescription(8)
        frmBathymetry.RadioButton10.Text = BathNum(9) + " - " + BathDescription(9)
        frmBathymetry.RadioButton11.Text = BathNum(10) + " - " + BathDescription(10)
        frmBathymetry.RadioButton12.Text = BathNum(11) + " - " + BathDescription(11)
        frmBathymetry.ShowDialog()
    End Sub
    ''' <summary>
    ''' Records the chosen sample and pushes it into cboSamples. The menu combo's text is then reset
    ''' so it reads as a prompt again.
    ''' </summary>
    Private Sub mnu_cboOpenExistingSample_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_cboOpenExistingSample.SelectedIndexChanged
        SavePreExistingSample = True
        CBO_Samp = mnu_cboOpenExistingSample.SelectedItem
        cboSamples.Text = CBO_Samp
        mnu_cboOpenExistingSample.Text = "Open Existing Sample"
    End Sub
    '*********************************MENU BAR AND TOOLBAR OPTIONS*********************************************
    Private Sub ProjectSummaryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProjectSummaryToolStripMenuItem.Click
        frmSummary.ShowDialog()
    End Sub
    Private Sub ShowAbundanceHistogramsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowAbundanceHistogramsToolStripMenuItem.Click
        frmAbundHisto.Show()
    End Sub
    Private Sub RenameDENDEFToBWDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RenameDENDEFToBWDToolStripMenuItem.Click
        ' The list is filled before the dialog is shown modally, so it opens populated.
        frmRenameDEN.LoadListbox()
        frmRenameDEN.ShowDialog()
    End Sub
    '*********************SUBROUTINE TO DISPLAY THE DELETE SAMPlE DIALOG*********************************
    Private Sub DeleteExistingSampleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteExistingSampleToolStripMenuItem.Click
        DeleteExistingSample()
    End Sub
    ''' <summary>
    ''' Public so the delete dialog can also be opened from outside this handler.
    ''' </summary>
    Public Sub DeleteExistingSample()
        frmDeleteSample.ShowDialog()
    End Sub
    Private Sub toolbutSampAttribs_Click(sender As System.Object, e As System.EventArgs) Handles toolbutSampAttribs.Click
        If SampleID = "" Then
            MsgBox("Must have sample open to assign sample attributes.")
            Exit Sub
        End If
        frmSampAttribs.ShowDialog()
    End Sub
    Private Sub txtSampleLith_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSampleLith.MouseDoubleClick
        If Trim(SampleID) = "" Then
            MsgBox("Must be in a sample to assign Lithology")
            Exit Sub
        End If
        frmLithology.ShowDialog()
    End Sub
    Private Sub txtAccessLith_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtAccessLith.MouseDoubleClick
        If Trim(SampleID) = "" Then
            MsgBox("Must be in a sample to assign Lithology")
            Exit Sub
        End If
        frmLithology.ShowDialog()
    End Sub
    Private Sub mnuInsertCurrTaxon_Click(sender As System.Object, e As System.EventArgs) Handles mnuInsertCurrTaxon.Click
        Dim x As Integer
        ' CurrentCellAddress.Y is -1 when the footnote grid has no current cell, hence the early
        ' exit. CurrentlySelectedBug is the taxon last picked in the mini dictionary grid.
        x = dgvFootnotes.CurrentCellAddress.Y
        If x < 0 Then Exit Sub
        dgvFootnotes.Rows(x).Cells(0).Value = CurrentlySelectedBug
    End Sub
    Sub txtBathymetry_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBathymetry.MouseDoubleClick
        ShowBathDialog()
    End Sub
    ''' <summary>
    ''' Shows only the current-sample group and its buttons, sized to Panel2 less fixed margins. The
    ''' grid takes 90% of the group's width: a Panel2 width of 820 gives a group 800 wide and a grid
    ''' 720 wide.
    ''' </summary>
    Private Sub butShowSampleInfo_Click_1(sender As System.Object, e As System.EventArgs) Handles butShowSampleInfo.Click
        grpCurrentSample.Visible = True
        grpMasterDict.Visible = False
        grpBugWinEditor.Visible = False
        grpSampleAttributes.Visible = False
        butSearchMaster.Visible = False
        txtSearchMaster.Visible = False
        butSaveCurrentSample.Visible = True
        butNewSample.Visible = True
        butDecreaseFont.Visible = False
        butIncreaseFont.Visible = False
        grpCurrentSample.Height = SplitContainer1.Panel2.Height - 50
        grpCurrentSample.Width = SplitContainer1.Panel2.Width - 20
        grpCurrentSample.Left = 10
        grpCurrentSample.Top = SplitContainer1.Panel2.Top + ToolStripCurrentSample.Height + 2
        DataGridCurrentSamp.Left = 10
        DataGridCurrentSamp.Width = grpCurrentSample.Width * 0.9
    End Sub
    ''' <summary>
    ''' Mirror of the sample view for the Master Dictionary. The search and font-size controls are
    ''' shown, and the sample save/new buttons are hidden.
    ''' </summary>
    Private Sub butShowMaster_Click_1(sender As System.Object, e As System.EventArgs) Handles butShowMaster.Click
        grpCurrentSample.Visible = False
        grpMasterDict.Visible = True
        grpBugWinEditor.Visible = False
        grpSampleAttributes.Visible = False
        butSearchMaster.Visible = True
        txtSearchMaster.Visible = True
        butSaveCurrentSample.Visible = False
        butNewSample.Visible = False
        butDecreaseFont.Visible = True
        butIncreaseFont.Visible = True
        grpMasterDict.Height = SplitContainer1.Panel2.Height - 50
        grpMasterDict.Width = SplitContainer1.Panel2.Width - 20
        grpMasterDict.Left = 10
        grpMasterDict.Top = SplitContainer1.Panel2.Top + ToolStripCurrentSample.Height + 2
    End Sub
    ''' <summary>
    ''' Compares each pair of the first NumInMast entries once, because j starts at i+1. Comparison
    ''' ignores case and surrounding spaces. For example, 4 entries give 6 pairs. A pair matching on
    ''' both name and abbreviation adds 2 to Counter. Each entry is also checked for a blank TypeID.
    ''' Results go to a text file using 1-based entry numbers.
    ''' </summary>
    Public Sub CheckForDupesinMaster()
        Dim i, j, Counter As Integer
        Dim sw As StreamWriter

        On Error GoTo DontWantAnError
        Counter = 0
        ' When the integrity option is unchecked, the routine returns before the report file is
        ' created or touched.
        If mnuCheckMasterIntegrity.Checked = False Then Exit Sub
        ' This StreamWriter constructor overwrites any existing report instead of appending to it.
        sw = New StreamWriter(BugWinDir & "\Master Dict Problems.txt")
        sw.WriteLine("[BugWin 2020 - taxon duplicates in Master Dictionary]")
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        For i = 0 To NumInMast - 1
            For j = i + 1 To NumInMast - 1
                If Trim(UCase(Fossil(i).SpecName)) = Trim(UCase(Fossil(j).SpecName)) Then
                    sw.WriteLine(" Duplicate Fossil in Master Dictionary:  # " & i + 1 & " and #" & j + 1 & " - " & Fossil(j).SpecName)
                    Counter = Counter + 1
                End If
                If Trim(UCase(Fossil(i).Abbrev)) = Trim(UCase(Fossil(j).Abbrev)) Then
                    sw.WriteLine(" Duplicate Abbreviation in Master Dictionary:  # " & i + 1 & " and #" & j + 1 & " - " & Fossil(j).Abbrev & "[" & Fossil(j).SpecName & "]")
                    Counter = Counter + 1
                End If
            Next j
            If Trim(UCase(Fossil(i).TypeID)) = "" Then
                sw.WriteLine(" Missing 10-digit code in Master Dictionary:  # " & i + 1 & " - [" & Fossil(i).SpecName + "]")
                Counter = Counter + 1
            End If
        Next i
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' The message appears only when at least one problem was written. The report file is
        ' created in either case.
        If Counter >= 1 Then
            MsgBox("There are duplicate species names and/or abbreviations, or missing 10-digit codes in your Master Dictionary.  These should be fixed in order for your counting to work properly.  The Master Dictionary duplicates are recorded in the file: " & BugWinDir & "\Master Dict Problems")
        End If
        sw.Close()
        Exit Sub
DontWantAnError:
        MsgBox("Error checking for dupes in Master. " & Err.Number & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Loads the whole project file from BugWinDir into the editor text box and makes the editor
    ''' the only visible group. It has no error handler, so a missing or locked file raises an
    ''' exception out of the click.
    ''' </summary>
    Private Sub butEditDataFile_Click(sender As System.Object, e As System.EventArgs) Handles butEditDataFile.Click
        Dim FileReader As StreamReader = File.OpenText(BugWinDir & "\" & Project)
        Dim FileLine As String
        FileLine = FileReader.ReadToEnd
        FileReader.Close()
        grpBugWinEditor.Height = SplitContainer1.Panel2.Height - 50
        grpBugWinEditor.Width = SplitContainer1.Panel2.Width * 0.95
        grpBugWinEditor.Left = 5
        grpBugWinEditor.Top = SplitContainer1.Panel2.Top + ToolStripCurrentSample.Height + 2
        ' The editor box is sized from the group box: 95% of its width and 100 less than its
        ' height.
        txtBugWinEditor.Width = grpBugWinEditor.Width * 0.95
        txtBugWinEditor.Top = grpBugWinEditor.Top + 2
        txtBugWinEditor.Left = grpBugWinEditor.Left + 2
        txtBugWinEditor.Height = grpBugWinEditor.Height - 100
        grpBugWinEditor.Visible = True
        grpCurrentSample.Visible = False
        grpMasterDict.Visible = False
        grpSampleAttributes.Visible = False
        butSearchMaster.Visible = True
        txtSearchMaster.Visible = True
        butDecreaseFont.Visible = False
        butIncreaseFont.Visible = False
        butSaveCurrentSample.Visible = False
        butNewSample.Visible = False
        txtBugWinEditor.Text = FileLine
    End Sub
End Class
