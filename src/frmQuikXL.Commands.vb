' Exports project data into a new Excel workbook through late-bound automation, which Option
' Strict Off permits on the untyped objects X, objWorkBook and objSS. The load handler starts
' Excel, writes the data source name in cell A1 and copies three code text boxes into shared
' fields. It then calls one writer routine per ticked option in a fixed order, and taxa always
' come last at the column after CurrentCol. Check All and Clear All set every option box in bulk
' and swap which of the two buttons is visible. Quit releases the Excel references, saves the
' checkbox states and closes the form.
Option Strict Off
Option Explicit On

Partial Friend Class frmQuikXL
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents chkEvent As System.Windows.Forms.CheckBox
    Public WithEvents chkTypeID As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Read only by the load handler; Check All and Clear All leave this box, and
    ''' chkExportAsSingleDepth, as the user set them.
    ''' </summary>
    Public WithEvents ChkTVD_Samples As System.Windows.Forms.CheckBox
#End Region

    ''' <summary>
    ''' Runs the whole export in one pass, so the order of the If lines below is the left-to-right
    ''' order in which the writers run.
    ''' </summary>
    Private Sub cmdLoadXL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadXL.Click

        ' Any error raised by any writer jumps to LoadXL_err, so every later writer is skipped and
        ' the sheet keeps only what was written up to that point.
        On Error GoTo LoadXL_err

        ' Reset on every click so a second export into a fresh workbook starts again from column
        ' 1, which holds the data source name.
        FirstSpecCol = 2
        CurrentCol = 1

        ' Each click starts a separate Excel instance and adds a new workbook, so earlier exports
        ' stay open in their own windows.
        X = CreateObject("Excel.Application")
        objWorkBook = X.WorkBooks.Add
        objSS = X.ActiveWorkbook.ActiveSheet
        objSS.pagesetup.PrintGridlines = True

        ' Val reads the leading number of the version string, so "16.0" gives 16 and sets XL97,
        ' while "7.0" gives 7 and sets XL95. Neither flag is reset to False here.
        If Val(X.Application.Version) > 7 Then
            XL97 = True
        Else : XL95 = True
        End If

        ' Excel is made visible before any writer runs, so the sheet fills in while the user
        ' watches.
        X.Application.Visible = True 'Shows Excel on the first sheet
        If chkTaxonPercentages.Checked Then
            ' The plain-path Else branch and this branch differ only by the two-space
            ' "Percentages" suffix in A1.
            X.Cells(1, 1).Value = BugWinDir & "\" & Project & "  Percentages" 'Project name in the file path followed by 'Percentages' so both files can be loaded
        Else : X.Cells(1, 1).Value = BugWinDir & "\" & Project 'Name of data source in first cell of spreadsheet
        End If

        ' These are copied before any writer runs so the writers see the current text box values.
        ' Only PlankCod is trimmed; the two benthic codes keep any surrounding spaces.
        ArenBenthCod = txtArenBenthCod.Text
        CalcBenthCod = txtCalcBenthCod.Text
        PlankCod = Trim(txtPlankCod.Text)

        ' Exactly one of the two depth writers runs, and it always runs before the optional
        ' columns.
        If chkExportAsSingleDepth.Checked Then
            DoSingleDepthOnly()
        Else
            DoDepths()
        End If
        If ChkTVD_Samples.Checked Then
            TVD_Samples()
        End If
        ' Boxes tested with CheckState = Checked skip an indeterminate box, while boxes tested
        ' with .Checked also accept Indeterminate as ticked.
        If chkCore_Cutting.CheckState = System.Windows.Forms.CheckState.Checked Then
            SampleTypes()
        End If
        If chkPaleontID.CheckState = System.Windows.Forms.CheckState.Checked Then PaleontID()
        If chkAge.CheckState = System.Windows.Forms.CheckState.Checked Then Age()
        If chkMa.CheckState = System.Windows.Forms.CheckState.Checked Then Ma()
        If chkZone.CheckState = System.Windows.Forms.CheckState.Checked Then Zone()
        If chkEvent.CheckState = System.Windows.Forms.CheckState.Checked Then BioEvent()
        If chkSequence.CheckState = System.Windows.Forms.CheckState.Checked Then Sequence()
        If chkBiostrat.CheckState = System.Windows.Forms.CheckState.Checked Then Biostrat()
        If chkSecondaryComment.CheckState = System.Windows.Forms.CheckState.Checked Then SecndryCmmnt()
        If chkFootnotes.CheckState = System.Windows.Forms.CheckState.Checked Then Footnotes()
        If chkLitho.CheckState = System.Windows.Forms.CheckState.Checked Then Lithology()
        If chkBathym.CheckState = System.Windows.Forms.CheckState.Checked Then Bathymetry()
        If chkThermMat.CheckState = System.Windows.Forms.CheckState.Checked Then ThermMat()
        If chkSampStatus.CheckState = System.Windows.Forms.CheckState.Checked Then SampStatus()
        If chkPreservation.CheckState = System.Windows.Forms.CheckState.Checked Then Preservation()
        If chkSampQual.CheckState = System.Windows.Forms.CheckState.Checked Then Quality()
        If chkSampSize.CheckState = System.Windows.Forms.CheckState.Checked Then SampleSize()
        ' Scale factor, time and the totals follow sample size in this fixed order, so moving a
        ' line here moves its column in the sheet.
        If chkScaleFactor.Checked Then DoScaleFactor()
        If chkTime.CheckState = System.Windows.Forms.CheckState.Checked Then Time()
        If chkTotAbund.CheckState = System.Windows.Forms.CheckState.Checked Then TotAbund()
        If chkTotalPlank.CheckState = System.Windows.Forms.CheckState.Checked Then TotalPlank()
        If chkTotalBenth.CheckState = System.Windows.Forms.CheckState.Checked Then TotalBenth()
        If chkTotalAren.CheckState = System.Windows.Forms.CheckState.Checked Then TotalArenBenth()
        If chkTotalCalcBenth.CheckState = System.Windows.Forms.CheckState.Checked Then TotalCalcBenth()
        If chkCustomGroup1.Checked Then CustomGroup1()
        If chkCustomGroup2.Checked Then CustomGroup2()
        If chkCustomGroup3.Checked Then CustomGroup3()
        If chkCustomGroup4.Checked Then CustomGroup4()
        If chkCustomGroup5.Checked Then CustomGroup5()
        If chkCustomField1.Checked Then CustomField1()
        If chkCustomField2.Checked Then CustomField2()
        If chkCustomField3.Checked Then CustomField3()
        If chkCustomField4.Checked Then CustomField4()
        If chkCustomField5.Checked Then CustomField5()
        If chkDiversity.CheckState = System.Windows.Forms.CheckState.Checked Then Diversity()
        If chkCoreSectInt.Checked Then DoCoreSectInt()
        ' Either tick runs DoTaxa once, and the percentages choice also changes the A1 label
        ' above.
        If chkTaxAbunds.Checked Or chkTaxonPercentages.Checked Then
            ' Taxa start one column past the last value of CurrentCol: if the earlier writers
            ' leave it at 12, species begin in column 13. This is why DoTaxa must stay last.
            FirstSpecCol = CurrentCol + 1
            DoTaxa()
        End If

        ' Prevents a successful run from falling through into the error handler.
        Exit Sub

' The Excel instance stays open and visible after an error, because only the references are
' dropped and Quit is never called.
LoadXL_err:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number), MsgBoxStyle.Exclamation, "Excel")
        X = Nothing
        objWorkBook = Nothing
        objSS = Nothing
        ' Cleared here as well, although this handler never assigns it.
        objSSRange = Nothing

    End Sub

    ''' <summary>
    ''' Ticks every option box except ChkTVD_Samples and chkExportAsSingleDepth, which keep their
    ''' current state.
    ''' </summary>
    Private Sub cmdCheckAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCheckAll.Click

        On Error GoTo CheckAll_err

        chkCore_Cutting.CheckState = System.Windows.Forms.CheckState.Checked
        chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked
        chkTotAbund.CheckState = System.Windows.Forms.CheckState.Checked
        chkTaxonPercentages.CheckState = System.Windows.Forms.CheckState.Checked
        chkTotalPlank.CheckState = System.Windows.Forms.CheckState.Checked
        chkTotalBenth.CheckState = System.Windows.Forms.CheckState.Checked
        chkTotalAren.CheckState = System.Windows.Forms.CheckState.Checked
        chkTotalCalcBenth.CheckState = System.Windows.Forms.CheckState.Checked
        chkDiversity.CheckState = System.Windows.Forms.CheckState.Checked
        chkBathym.CheckState = System.Windows.Forms.CheckState.Checked
        chkThermMat.CheckState = System.Windows.Forms.CheckState.Checked
        chkLitho.CheckState = System.Windows.Forms.CheckState.Checked
        chkSampStatus.CheckState = System.Windows.Forms.CheckState.Checked
        chkPreservation.CheckState = System.Windows.Forms.CheckState.Checked
        chkSampQual.CheckState = System.Windows.Forms.CheckState.Checked
        chkSampSize.CheckState = System.Windows.Forms.CheckState.Checked
        chkSecondaryComment.CheckState = System.Windows.Forms.CheckState.Checked
        chkBiostrat.CheckState = System.Windows.Forms.CheckState.Checked

        chkAge.CheckState = System.Windows.Forms.CheckState.Checked
        chkMa.CheckState = System.Windows.Forms.CheckState.Checked
        chkZone.CheckState = System.Windows.Forms.CheckState.Checked
        chkEvent.CheckState = System.Windows.Forms.CheckState.Checked
        chkTaxAbunds.CheckState = System.Windows.Forms.CheckState.Checked
        chkTime.CheckState = System.Windows.Forms.CheckState.Checked
        chkFootnotes.CheckState = System.Windows.Forms.CheckState.Checked
        chkPaleontID.CheckState = System.Windows.Forms.CheckState.Checked

        chkCoreSectInt.CheckState = System.Windows.Forms.CheckState.Checked
        chkScaleFactor.CheckState = System.Windows.Forms.CheckState.Checked
        ' Also ticked, although the load handler above never reads chkUseZeroes.
        chkUseZeroes.CheckState = System.Windows.Forms.CheckState.Checked

        chkCustomGroup1.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomGroup2.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomGroup3.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomGroup4.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomGroup5.CheckState = System.Windows.Forms.CheckState.Checked
        chkSequence.CheckState = System.Windows.Forms.CheckState.Checked

        chkCustomField1.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomField2.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomField3.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomField4.CheckState = System.Windows.Forms.CheckState.Checked
        chkCustomField5.CheckState = System.Windows.Forms.CheckState.Checked

        ' Hiding this button and showing Clear All means only the opposite bulk action is offered
        ' next.
        cmdCheckAll.Visible = False
        cmdClearAll.Visible = True

        Exit Sub

CheckAll_err:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    ''' <summary>
    ''' Mirrors Check All box for box, unticking the same set and leaving ChkTVD_Samples and
    ''' chkExportAsSingleDepth alone.
    ''' </summary>
    Private Sub cmdClearAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearAll.Click

        On Error GoTo ClearAll_err

        chkCore_Cutting.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTypeID.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTotAbund.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTaxonPercentages.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTotalPlank.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTotalBenth.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTotalAren.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTotalCalcBenth.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkDiversity.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkBathym.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkThermMat.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkLitho.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkSampStatus.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPreservation.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkSampQual.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkSampSize.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkBiostrat.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkSecondaryComment.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkAge.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkMa.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkZone.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkEvent.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTaxAbunds.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTime.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkFootnotes.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkPaleontID.CheckState = System.Windows.Forms.CheckState.Unchecked

        chkCoreSectInt.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkScaleFactor.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkUseZeroes.CheckState = System.Windows.Forms.CheckState.Unchecked

        chkCustomGroup1.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomGroup2.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomGroup3.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomGroup4.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomGroup5.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkSequence.CheckState = System.Windows.Forms.CheckState.Unchecked

        ' The buttons are swapped before the custom fields are cleared, so an error in the lines
        ' below leaves Check All showing with some custom fields still ticked.
        cmdCheckAll.Visible = True
        cmdClearAll.Visible = False

        chkCustomField1.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomField2.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomField3.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomField4.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkCustomField5.CheckState = System.Windows.Forms.CheckState.Unchecked

        Exit Sub

ClearAll_err:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    ''' <summary>
    ''' Closing a dialog shown with ShowDialog only hides it, so the form instance and its controls
    ''' survive until the form is shown again. The Excel references are released without quitting Excel, which leaves the
    ''' exported workbook open for the user.
    ''' </summary>
    Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click

        ' An error in any step below skips Me.Close, so the form stays open after the message is
        ' shown.
        On Error GoTo Quit_err

        ' Clearing these fields lets a later load assign fresh objects without holding the
        ' previous workbook.
        X = Nothing
        objWorkBook = Nothing
        objSS = Nothing
        objSSRange = Nothing
        'saved values of checkboxes must be written here so that when continue button is clicked, checkboxes will come up correctly

        WriteCheckValues()
        ' Close runs only after WriteCheckValues returns, so the saved states match the boxes as
        ' they were when Quit was clicked.
        Me.Close()

        Exit Sub

Quit_err:
        ' Unlike the load handler's message, this one has no icon or title.
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

    End Sub
End Class
