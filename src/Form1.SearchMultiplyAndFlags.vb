' Form1 event handlers for searching, changing counts, flagging taxa and keeping sample attributes
' in step across the sample forms. They share module state. The Fossil array, read from 0 to
' NumInMast - 1, holds each taxon's BugCount, where -1 marks a questionable identification and -2
' marks present but uncounted. CurrentBugIndex and the saved mini-dictionary row and column tell
' the flag and list handlers which taxon to act on. Handlers that change counts or lists refresh
' the current-sample grid with UpdateDataGridCurrentSamp and then call BackUpSample, so the backup
' sees the new values. The search and project-taxa handlers read the grids and project file
' without changing counts.
Imports System.IO
Imports System.Media
Imports System.Speech.Synthesis
Imports Queens_ImageControl
Imports System.Math
Imports System.Security.Cryptography.X509Certificates
Imports System.Environment

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved

        ' Leaves a 10-pixel margin on each side of the group inside Panel2, and makes the grid 90%
        ' of the group's width. Example: a Panel2 width of 520 gives a group of 500 and a grid of
        ' 450.
        grpCurrentSample.Width = SplitContainer1.Panel2.Width - 20
        grpCurrentSample.Left = 10
        DataGridCurrentSamp.Width = grpCurrentSample.Width * 0.9
    End Sub
    Private Sub butSearchMaster_Click(sender As Object, e As EventArgs) Handles butSearchMaster.Click
        Dim Ctr As Long
        Dim StartRow As Integer
        Dim ThisRow As Integer
        Dim StringToSearch As String
        ' An empty or all-blank search string ends the handler, so neither the grid nor the editor
        ' is searched.
        StringToSearch = Trim(txtSearchMaster.Text)
        If StringToSearch = "" Then Exit Sub

        If DataGridMastDict.Visible = True Then
            ' Starts on the row after the current one and visits RowCount rows, wrapping with Mod,
            ' so the current row is checked last. Example: with 5 rows and row 3 current, ThisRow
            ' runs 4 to 8 and the rows visited are 4, 0, 1, 2, 3.
            StartRow = DataGridMastDict.CurrentRow.Index + 1
            For ThisRow = StartRow To StartRow + DataGridMastDict.RowCount - 1
                Dummy = DataGridMastDict.Rows(ThisRow Mod DataGridMastDict.RowCount).Cells(0).Value
                ' No compare argument is passed here, unlike the editor branch below, which asks
                ' for CompareMethod.Text.
                Ctr = InStr(Dummy, StringToSearch)
                If Ctr <> 0 Then
                    DataGridMastDict.CurrentCell = DataGridMastDict(0, ThisRow Mod DataGridMastDict.RowCount)
                    Exit Sub
                End If
            Next
            'We get this far if the string to search for cannot be found            
            MsgBox("Search string not found.")
            ' After a failed search, the grid returns to the first cell.
            DataGridMastDict.CurrentCell = DataGridMastDict(0, 0)

        ElseIf txtBugWinEditor.Visible = True Then
            txtBugWinEditor.Focus()

            ' CurPosition is kept between clicks so each search continues after the last match.
            ' InStr needs a start of at least 1, so 0 is treated as the beginning.
            If CurPosition = 0 Then CurPosition = 1
            Ctr = InStr(CurPosition, txtBugWinEditor.Text, StringToSearch, CompareMethod.Text) ' Text is not case-sensitive
            If Ctr = 0 Then 'We get this far if the string to search for is not found 
                MsgBox("Search string not found")
                ' Reset so the next click searches again from the top of the text.
                CurPosition = 1
            Else

                With txtBugWinEditor
                    ' SelectionStart is 0-based while InStr is 1-based. Example: a 3-character
                    ' match at 5 selects 0-based characters 4 to 6, and the next search starts at
                    ' 8.
                    .SelectionStart = Ctr - 1
                    .SelectionLength = Len(StringToSearch)
                End With
                CurPosition = Ctr + Len(StringToSearch)
            End If
        End If

    End Sub
    Private Sub txtBugWinEditor_MouseHover1(sender As Object, e As EventArgs) Handles txtBugWinEditor.MouseHover
        ' Width is the form's width, so the splitter moves to the form's middle only when
        ' AutoExpand is on. The Double result is rounded when stored as an Integer.
        If AutoExpand Then SplitContainer1.SplitterDistance = Width / 2
    End Sub
    Private Sub txtSecondaryComment_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles txtSecondaryComment.MouseDoubleClick
        ' Both comment boxes are copied into the dialog, so either double-click handler opens it
        ' with the same content, shown modally.
        frmBiostratComments.txtPrimaryBiostratComment.Text = txtBiostrat.Text
        frmBiostratComments.txtSecondaryComment.Text = txtSecondaryComment.Text
        frmBiostratComments.ShowDialog()
    End Sub
    Private Sub txtBiostrat_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles txtBiostrat.MouseDoubleClick
        frmBiostratComments.txtPrimaryBiostratComment.Text = txtBiostrat.Text
        frmBiostratComments.txtSecondaryComment.Text = txtSecondaryComment.Text
        frmBiostratComments.ShowDialog()
    End Sub
    Private Sub butSaveCurrentSample_Click(sender As System.Object, e As System.EventArgs) Handles butSaveCurrentSample.Click
        ' When ShowFinalSampleView is False, the cancel flag is not reset here. The save then
        ' depends on whatever value FinalSampleView_Cancel already holds.
        SaveAndQuitSampleMode = True
        If ShowFinalSampleView Then
            FinalSampleView_Cancel = False
            FinalSampleView()
        End If
        If FinalSampleView_Cancel = False Then
            CloseSaveCurrentSample()
        End If
    End Sub
    Private Sub InsertCurrentTaxonToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InsertCurrentTaxonToolStripMenuItem.Click
        ' The taxon name is appended directly, with no space or separator added.
        txtBiostrat.Text = txtBiostrat.Text + CurrentlySelectedBug
    End Sub
    Private Sub UserMultiplierText_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles UserMultiplierText.KeyUp
        If e.KeyValue = 13 Then 'the Enter Key
            ' Val turns non-numeric text into 0, which the next line treats as no multiplier.
            ' MultiplierVariable has still been overwritten.
            MultiplierVariable = Val(UserMultiplierText.Text)
            If MultiplierVariable <= 0 Then Exit Sub 'No multiplier specified
            MultiplyCountsNow()
        End If
    End Sub
    Private Sub UserMultiplierText_LostFocus(sender As System.Object, e As System.EventArgs) Handles UserMultiplierText.LostFocus
    End Sub
    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles Multiply_2.Click
        ' Each preset menu item only sets MultiplierVariable and then shares MultiplyCountsNow
        ' with the typed multiplier.
        MultiplierVariable = 2
        MultiplyCountsNow()
    End Sub
    Private Sub Multiply_3_Click(sender As System.Object, e As System.EventArgs) Handles Multiply_3.Click
        MultiplierVariable = 3
        MultiplyCountsNow()
    End Sub
    Private Sub Multiply_4_Click(sender As System.Object, e As System.EventArgs) Handles Multiply_4.Click
        MultiplierVariable = 4
        MultiplyCountsNow()
    End Sub
    Private Sub Multiply_5_Click(sender As System.Object, e As System.EventArgs) Handles Multiply_5.Click
        MultiplierVariable = 5
        MultiplyCountsNow()
    End Sub
    Private Sub Multiply_10_Click(sender As System.Object, e As System.EventArgs) Handles Multiply_10.Click
        MultiplierVariable = 10
        MultiplyCountsNow()
    End Sub
    Private Sub Multiply_100_Click(sender As System.Object, e As System.EventArgs) Handles Multiply_100.Click
        MultiplierVariable = 100
        MultiplyCountsNow()
    End Sub
    Public Sub MultiplyCountsNow()
        Dim r As Integer

        For r = 0 To NumInMast - 1
            ' Counts are multiplied in place, so repeated use compounds. Example: x2 then x3
            ' leaves each count at six times its value. The flags "?" (-1) and "+" (-2) stay.
            If Fossil(r).BugCount > 0 Then Fossil(r).BugCount = Fossil(r).BugCount * MultiplierVariable
        Next
        ' The order is refresh the sample grid, then back up the sample, then reload the mini
        ' dictionary so its count cells show the new values.
        UpdateDataGridCurrentSamp()
        BackUpSample()
        LoadMiniDict()
    End Sub
    Private Sub txtMultiplyIndivBugCount_KeyUp(sender As Object, e As KeyEventArgs) Handles txtMultiplyIndivBugCount.KeyUp
        If e.KeyValue = 13 Then 'the Enter Key
            '** Get the RC of the grid that is being clicked. 
            Dim RowThis As Integer = DataGridMiniDict.CurrentCellAddress.Y
            Dim ColThis As Integer = DataGridMiniDict.CurrentCellAddress.X

            If MasterDictHasChanged = True Then
                ' Only Yes applies the pending Master Dictionary edits. No and Cancel both clear
                ' the flag without applying them.
                If MsgBox("You edited your Master Dictionary and did not apply changes. Apply changes now?", MsgBoxStyle.YesNoCancel, "Apply Changes?") = MsgBoxResult.Yes Then
                    ApplyMastDictChanges()
                    MasterDictHasChanged = False
                Else
                    MasterDictHasChanged = False
                End If
            End If

            '** Note that you need to the mini dictionary coordinates here, not the edit window; Master Dictionary is not used for this and can change
            CurrentMiniDictX = DataGridMiniDict.CurrentCellAddress.X
            CurrentMiniDictY = DataGridMiniDict.CurrentCellAddress.Y

            CurrentMiniDictRow = RowThis
            CurrentMiniDictCol = ColThis

            Dim ThisSpecimen As String
            ' The selected cell holds the taxon name, and the cell to its right holds its count.
            ThisSpecimen = Trim(DataGridMiniDict.Rows(RowThis).Cells(ColThis).Value)
            ' A match on either the abbreviation or the full name selects the taxon. The first
            ' matching index wins.
            For ThisBug = 0 To NumInMast - 1
                If ThisSpecimen = Trim(Fossil(ThisBug).Abbrev) Or ThisSpecimen = Trim(Fossil(ThisBug).SpecName) Then
                    CurrentBugIndex = ThisBug '**sets CurrentBugIndex
                    CurrentlySelectedBug = Trim(Fossil(ThisBug).SpecName)
                    ' With no sample open, the taxon still becomes current, but its count is not
                    ' changed.
                    If Trim(SampleID) = "" Then
                        Exit For '** Can't add to a sample becuse there is no sample open. 
                    Else
                        Dim Dummy As Double
                        ' The count cell is multiplied by the typed factor. Example: a cell of "4"
                        ' and a factor of "3" give 12, which is written to both the grid and the
                        ' Fossil array. Val reads "+" or "?" as 0, so a flagged cell becomes 0.
                        Dummy = Val(DataGridMiniDict.Rows(RowThis).Cells(ColThis + 1).Value) * Val(txtMultiplyIndivBugCount.Text)
                        DataGridMiniDict.Rows(RowThis).Cells(ColThis + 1).Value = Dummy
                        Fossil(ThisBug).BugCount = Dummy
                        UpdateDataGridCurrentSamp()
                        BackUpSample() 'add the bug to this sample. 
                        lblCurrentBug.Text = CurrentlySelectedBug ' and the display label for the current bug changes. 
                        lblCurrentBugNumber.Text = ThisBug + 1
                        lblCurrentBugCount.Text = Fossil(ThisBug).BugCount
                        ' The factor box is reset to 0 after each use.
                        txtMultiplyIndivBugCount.Text = 0
                        ContextMenuMiniDict.Visible = False
                    End If
                    Exit For
                End If
            Next
        End If

    End Sub
    Private Sub cboSampleSize2_MouseHover(sender As Object, e As EventArgs) Handles cboSampleSize2.MouseHover
        If AutoExpand Then SplitContainer1.SplitterDistance = Width / 2
    End Sub
    Private Sub cboSampleSize2_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cboSampleSize2.SelectedIndexChanged
        ' The chosen size is copied into the new-sample form. The first radio button in
        ' frmSampAttribs whose trimmed text matches is then checked.
        SampSize = cboSampleSize2.Text
        frmNewSample.cboSampleSize.Text = SampSize
        If SampSize = "" Then
            ' An empty size only clears the remember box and leaves the radio buttons as they
            ' were.
            chkRemembSampSize.Checked = False
        ElseIf Trim(frmSampAttribs.radSampSize0.Text) = Trim(SampSize) Then
            frmSampAttribs.radSampSize0.Checked = True
        ElseIf Trim(frmSampAttribs.radSampSize1.Text) = Trim(SampSize) Then
            frmSampAttribs.radSampSize1.Checked = True
        ElseIf Trim(frmSampAttribs.radSampSize2.Text) = Trim(SampSize) Then
            frmSampAttribs.radSampSize2.Checked = True
        ElseIf Trim(frmSampAttribs.radSampSize3.Text) = Trim(SampSize) Then
            frmSampAttribs.radSampSize3.Checked = True
        ElseIf Trim(frmSampAttribs.radSampSize4.Text) = Trim(SampSize) Then
            frmSampAttribs.radSampSize4.Checked = True
        ElseIf Trim(frmSampAttribs.radSampSize5.Text) = Trim(SampSize) Then
            frmSampAttribs.radSampSize5.Checked = True
        Else
            ' When no radio text matches, all six buttons are cleared, so none shows a stale size.
            frmSampAttribs.radSampSize0.Checked = False
            frmSampAttribs.radSampSize1.Checked = False
            frmSampAttribs.radSampSize2.Checked = False
            frmSampAttribs.radSampSize3.Checked = False
            frmSampAttribs.radSampSize4.Checked = False
            frmSampAttribs.radSampSize5.Checked = False
        End If

    End Sub
    Private Sub cboSampleType2_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cboSampleType2.SelectedIndexChanged
        ' This mirrors the sample-size handler: the type is copied into the new-sample form and
        ' matched against the six radio buttons in order.
        SampType = cboSampleType2.Text
        frmNewSample.cboSampleTypes.Text = SampType
        If SampType = "" Then
            chkRemembSampType.Checked = False
        ElseIf Trim(frmSampAttribs.radSampType0.Text) = Trim(SampType) Then
            frmSampAttribs.radSampType0.Checked = True
        ElseIf Trim(frmSampAttribs.radSampType1.Text) = Trim(SampType) Then
            frmSampAttribs.radSampType1.Checked = True
        ElseIf Trim(frmSampAttribs.radSampType2.Text) = Trim(SampType) Then
            frmSampAttribs.radSampType2.Checked = True
        ElseIf Trim(frmSampAttribs.radSampType3.Text) = Trim(SampType) Then
            frmSampAttribs.radSampType3.Checked = True
        ElseIf Trim(frmSampAttribs.radSampType4.Text) = Trim(SampType) Then
            frmSampAttribs.radSampType4.Checked = True
        ElseIf Trim(frmSampAttribs.radSampType5.Text) = Trim(SampType) Then
            frmSampAttribs.radSampType5.Checked = True
        Else
            frmSampAttribs.radSampType0.Checked = False
            frmSampAttribs.radSampType1.Checked = False
            frmSampAttribs.radSampType2.Checked = False
            frmSampAttribs.radSampType3.Checked = False
            frmSampAttribs.radSampType4.Checked = False
            frmSampAttribs.radSampType5.Checked = False
        End If

    End Sub
    Private Sub cboSamplePres_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cboSamplePres.SelectedIndexChanged
        SampPres = cboSamplePres.Text
        ' Unlike the size and type handlers, there is no empty-value branch, and no remember
        ' checkbox is changed.
        If Trim(frmSampAttribs.radSampPres0.Text) = Trim(SampPres) Then
            frmSampAttribs.radSampPres0.Checked = True
        ElseIf Trim(frmSampAttribs.radSampPres1.Text) = Trim(SampPres) Then
            frmSampAttribs.radSampPres1.Checked = True
        ElseIf Trim(frmSampAttribs.radSampPres2.Text) = Trim(SampPres) Then
            frmSampAttribs.radSampPres2.Checked = True
        ElseIf Trim(frmSampAttribs.radSampPres3.Text) = Trim(SampPres) Then
            frmSampAttribs.radSampPres3.Checked = True
        ElseIf Trim(frmSampAttribs.radSampPres4.Text) = Trim(SampPres) Then
            frmSampAttribs.radSampPres4.Checked = True
        ElseIf Trim(frmSampAttribs.radSampPres5.Text) = Trim(SampPres) Then
            frmSampAttribs.radSampPres5.Checked = True
        Else
            frmSampAttribs.radSampPres0.Checked = False
            frmSampAttribs.radSampPres1.Checked = False
            frmSampAttribs.radSampPres2.Checked = False
            frmSampAttribs.radSampPres3.Checked = False
            frmSampAttribs.radSampPres4.Checked = False
            frmSampAttribs.radSampPres5.Checked = False
        End If

    End Sub
    Private Sub ImportExcelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportExcelToolStripMenuItem.Click
        'Import Excel utility is stand-alone
        On Error GoTo Snock
        ' The import is refused while a sample is open, shown by a non-blank SampleID.
        If SampleID <> "" Then
            MsgBox("You have a sample open.  Close the sample before changing Projects.")
            Exit Sub
        End If
        XLtoBW.ShowDialog()
        Exit Sub
Snock:
        MsgBox("Error running Excel Import Utility. " & Err.Number & " - " & Err.Description)
    End Sub
    Private Sub CombineTaxaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CombineTaxaToolStripMenuItem.Click
        ' The Search-and-Replace utility is stand-alone
        On Error GoTo Snock
        ' The program is started from BugWinDir. If it cannot be started, for example because the
        ' file is missing, the error goes to Snock.
        Process.Start(BugWinDir & "\Taxon Combine.exe")
        Exit Sub
Snock:
        MsgBox("Error running Taxon Combine Utility. " & Err.Number & " - " & Err.Description)
    End Sub
    Private Sub mnuImpFirstOcc_Click(sender As System.Object, e As System.EventArgs) Handles mnuImpFirstOcc.Click
        'This imports a first occurrence in a sample (puts it in the first occurrence list)
        For ThisFo = 0 To 19
            If Trim(Fossil(CurrentBugIndex).SpecName) = Trim(ImpFirstOcc(ThisFo)) Then Exit Sub
            If Trim(ImpFirstOcc(ThisFo)) = "" Then
                ImpFirstOcc(ThisFo) = Trim(Fossil(CurrentBugIndex).SpecName)
                Exit For
            End If
        Next
        UpdateDataGridCurrentSamp()
        BackUpSample()
    End Sub
    Private Sub mnuSigReocc_Click(sender As System.Object, e As System.EventArgs) Handles mnuSigReocc.Click
        'This is the significant reoccurance list (in a sample)
        For ThisSR = 0 To 19
            If Trim(Fossil(CurrentBugIndex).SpecName) = Trim(SignifReocc(ThisSR)) Then Exit Sub
            If Trim(SignifReocc(ThisSR)) = "" Then
                SignifReocc(ThisSR) = Trim(Fossil(CurrentBugIndex).SpecName)
                Exit For
            End If
        Next
        UpdateDataGridCurrentSamp()
        BackUpSample()
    End Sub
    Private Sub mnuFlagsPlus_Click(sender As System.Object, e As System.EventArgs) Handles mnuFlagsPlus.Click
        'This flags the taxon "present but uncounted"
        'First change Mini Dict to read "+"
        DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = "+"
        'Now change the value in the fossil array 
        Fossil(CurrentBugIndex).BugCount = -2
        'Now change the value in the dialog box to the right of the taxon
        lblCurrentBugCount.Text = "+"
        'Now change current sample
        UpdateDataGridCurrentSamp()
        ' -2 is kept through MultiplyCountsNow, which only scales counts above zero.
        BackUpSample()
    End Sub
    Private Sub mnuFlagQuestionable2_Click(sender As System.Object, e As System.EventArgs) Handles mnuFlagQuestionable2.Click
        'This flags the taxon's identification as questionable
        'First change Mini Dict to read "?"
        DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = "?"
        'Now change the value in the fossil array (-1 = questionable)
        Fossil(CurrentBugIndex).BugCount = -1
        'Now change the value in the dialog box to the right of the taxon
        lblCurrentBugCount.Text = "?"
        'Now change current sample
        UpdateDataGridCurrentSamp()
        ' -1 is also skipped by MultiplyCountsNow for the same reason.
        BackUpSample()
    End Sub
    Private Sub ProjectTaxaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProjectTaxaToolStripMenuItem.Click
        On Error GoTo Snock
        'Leave SpeciesList() in ZERO variables
        'Leave NumSpec because frmProjectTaxa will use it
        ReDim SpecList(1000)
        frmProjectTaxa.listboxProjectTaxa.Items.Clear()
        NumSpec = 0
        ' Reads the project file from BugWinDir line by line until Peek reports the end.
        Dim s As StreamReader = New StreamReader(BugWinDir & "\" & Project)
        Dim TheLine As String
        Dim ThisSN As String
        Dim ThisCount As String
        Do While s.Peek <> -1
            TheLine = s.ReadLine()
            If Trim(TheLine) = "" Then GoTo Skip123 'blank line
            ' Only lines starting with "=" or "-" are taxon records. They are fixed-width: the
            ' name takes characters 2 to 33 and the count takes characters 52 to 61.
            If TheLine.Substring(0, 1) = "=" Or TheLine.Substring(0, 1) = "-" Then
                '=AAAAAAAA Specimen Name
                ThisSN = Mid(TheLine, 2, 32)
                ThisCount = Mid(TheLine, 52, 10)
                'Now check to see if ThisSN is already in the array
                Dim i As Integer
                ' The loop ends at NumSpec, the first empty slot, so reaching it without a match
                ' means the name is new. Example: with A and B stored and NumSpec 2, a line for C
                ' fails at 0 and 1, is stored at 2, and NumSpec becomes 3. Names keep their
                ' first-seen order.
                For i = 0 To NumSpec
                    If ThisSN = SpecList(i) Then 'it's already there
                        Exit For
                    ElseIf i = NumSpec Then 'not there
                        SpecList(NumSpec) = ThisSN
                        frmProjectTaxa.listboxProjectTaxa.Items.Add(ThisSN)
                        NumSpec = NumSpec + 1
                    End If
                Next i
            End If
Skip123:
        Loop
        s.Close()
        frmProjectTaxa.ShowDialog()
        Exit Sub
Snock:
        ' The reader is closed before the error is shown, so the project file is not left open.
        If s IsNot Nothing Then s.Close()
        MsgBox("Error getting list of bugs from data file. " & Err.Number & " - " & Err.Description)
    End Sub
    Private Sub butIncreaseFont_Click(sender As Object, e As EventArgs) Handles butIncreaseFont.Click
        ' The size is read from the grid each time, so the step of 2 applies to the current font.
        ' Example: 49 becomes 51 and is capped at 50.
        MasterDictFontSize = DataGridMastDict.DefaultCellStyle.Font.Size
        MasterDictFontSize = MasterDictFontSize + 2
        If MasterDictFontSize > 50 Then MasterDictFontSize = 50
        ' A new Arial regular font is assigned, because a Font's size cannot be changed in place.
        DataGridMastDict.DefaultCellStyle.Font = New Font("Arial", MasterDictFontSize, FontStyle.Regular)
        DataGridMastDict.Invalidate()
    End Sub
    Private Sub butDecreaseFont_Click(sender As Object, e As EventArgs) Handles butDecreaseFont.Click
        MasterDictFontSize = DataGridMastDict.DefaultCellStyle.Font.Size
        MasterDictFontSize = MasterDictFontSize - 2
        ' The lower limit is 5. Example: 6 becomes 4 and is raised to 5.
        If MasterDictFontSize < 5 Then MasterDictFontSize = 5
        DataGridMastDict.DefaultCellStyle.Font = New Font("Arial", MasterDictFontSize, FontStyle.Regular)
        DataGridMastDict.Invalidate()
    End Sub
    Public Sub mnuSendToMini_Click(sender As Object, e As EventArgs) Handles mnuSendToMini.Click
        On Error GoTo Snock
        Dim ThisSpeciesName As String
        ThisSpeciesName = DataGridMastDict.Rows(CurrentMasterDictRow).Cells(0).Value
        ' Opening with append set to True adds the name as a new last line of the mini-dictionary
        ' file. No check is made for a name already there.
        Dim s As StreamWriter = New StreamWriter(BugWinDir & "\" & CurrentMini, True)
        s.WriteLine(ThisSpeciesName)
        s.Close()
        ' Reloaded so the mini-dictionary grid shows the appended name.
        LoadMiniDict()
        Exit Sub
Snock:
        ' The writer is closed before the error message is shown.
        If s IsNot Nothing Then s.Close()
        MsgBox("Error sending bug to Mini-Dic. " & Err.Number & " - " & Err.Description)
        Exit Sub
    End Sub
    Private Sub mnuCountPlus1_Click(sender As Object, e As EventArgs) Handles mnuCountPlus1.Click
        If Trim(SampleID) = "" Then 'we are not in a sample
            MsgBox("Can't count now, you're not in a sample.")
            Exit Sub
        End If
        ' The master grid's name column is matched against each taxon's SpecName after trimming.
        ' The first match gains one, for example 4 becomes 5.
        Dummy = DataGridMastDict.Rows(CurrentMasterDictRow).Cells(0).Value
        For ThisBug = 0 To NumInMast - 1
            If Trim(Dummy) = Trim(Fossil(ThisBug).SpecName) Then
                Fossil(ThisBug).BugCount = Fossil(ThisBug).BugCount + 1 'add one to the count
                UpdateDataGridCurrentSamp()
                BackUpSample() 'add the bug to this sample. 
                lblCurrentBug.Text = CurrentlySelectedBug ' and the display label for the current bug changes. 
                lblCurrentBugNumber.Text = ThisBug + 1
                lblCurrentBugCount.Text = Fossil(ThisBug).BugCount
                Exit Sub
            End If
        Next
        ' Reached only when no taxon matches the grid row, because a match exits the handler
        ' above.
        MasterDictHasChanged = False
        LoadMiniDict()
    End Sub
    Private Sub txtSpeciesCommentTxtBox_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSpeciesCommentTxtBox.KeyUp
        If e.KeyValue = 13 Then 'the Enter Key
            ' The Enter key hands the comment text to ProcessSpecComment. Other keys do nothing
            ' here.
            ProcessSpecComment()
        End If
    End Sub
End Class
