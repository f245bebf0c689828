''' <summary>
''' Lets the user edit program defaults and pushes them out to other forms and shared variables.
''' Load fixes the three grids at 10, 12 and 20 rows, and the OK handler's fixed loops depend on
''' those counts. On OK, the text boxes feed combo boxes on frmNewSample and Form1, radio button
''' captions on frmSampAttribs, and labels on frmLithology, while grid rows are copied into shared
''' arrays before Form1 is asked to save and rebuild its menus. The option, check box and path
''' handlers write their shared settings the moment they change, so Cancel does not undo them.
''' </summary>
Public Class frmSetup

    ''' <summary>
    ''' The order matters: combos are cleared before they are refilled, and all arrays are filled
    ''' before Form1.SaveDefaults runs, so the saved file reflects this form. Any error jumps to
    ''' ErrHandler, which leaves the form open while every step already completed stays applied.
    ''' </summary>
    Private Sub butOK_SaveDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK_SaveDefaults.Click

        Dim ctr As Integer

        'Update text of buttons on SampAttribs Tab
        'Update appropriate combo boxes on all tabs
        'Update appropriate default assignments on all tabs

        On Error GoTo ErrHandler

        'Clear combo boxes first
        With frmNewSample
            ' Clearing first keeps repeated OK clicks from stacking entries; two saves would
            ' otherwise leave twelve sample types in each list.
            .cboSampleTypes.Items.Clear()
            .cboSampleSize.Items.Clear()
        End With
        With Form1
            .cboSampleType2.Items.Clear()
            .cboSampleSize2.Items.Clear()
            .cboSamplePres.Items.Clear()
        End With

        'Set sample type values
        With frmNewSample
            .cboSampleTypes.Items.Add(txtSampleType0.Text)
            .cboSampleTypes.Items.Add(txtSampleType1.Text)
            .cboSampleTypes.Items.Add(txtSampleType2.Text)
            .cboSampleTypes.Items.Add(txtSampleType3.Text)
            .cboSampleTypes.Items.Add(txtSampleType4.Text)
            .cboSampleTypes.Items.Add(txtSampleType5.Text)
        End With

        With Form1
            .cboSampleType2.Items.Add(txtSampleType0.Text)
            .cboSampleType2.Items.Add(txtSampleType1.Text)
            .cboSampleType2.Items.Add(txtSampleType2.Text)
            .cboSampleType2.Items.Add(txtSampleType3.Text)
            .cboSampleType2.Items.Add(txtSampleType4.Text)
            .cboSampleType2.Items.Add(txtSampleType5.Text)
        End With

        With frmSampAttribs
            .radSampType0.Text = txtSampleType0.Text
            .radSampType1.Text = txtSampleType1.Text
            .radSampType2.Text = txtSampleType2.Text
            .radSampType3.Text = txtSampleType3.Text
            .radSampType4.Text = txtSampleType4.Text
            .radSampType5.Text = txtSampleType5.Text
        End With

        ' The six entries follow the same order as the combo items and radio captions, so index 2
        ' here matches txtSampleType2, item 2 and radSampType2.
        SampleTypeArray = {txtSampleType0.Text, txtSampleType1.Text, txtSampleType2.Text, txtSampleType3.Text, txtSampleType4.Text, txtSampleType5.Text}

        'Set sample size values
        With frmNewSample
            .cboSampleSize.Items.Add(txtSampSize0.Text)
            .cboSampleSize.Items.Add(txtSampSize1.Text)
            .cboSampleSize.Items.Add(txtSampSize2.Text)
            .cboSampleSize.Items.Add(txtSampSize3.Text)
            .cboSampleSize.Items.Add(txtSampSize4.Text)
            .cboSampleSize.Items.Add(txtSampSize5.Text)
            ' The trailing blank item gives a seventh, empty choice; SampleSizeArray on the line
            ' below the radios holds only six, so combo index 6 has no array counterpart.
            .cboSampleSize.Items.Add(" ")
        End With

        With Form1
            .cboSampleSize2.Items.Add(txtSampSize0.Text)
            .cboSampleSize2.Items.Add(txtSampSize1.Text)
            .cboSampleSize2.Items.Add(txtSampSize2.Text)
            .cboSampleSize2.Items.Add(txtSampSize3.Text)
            .cboSampleSize2.Items.Add(txtSampSize4.Text)
            .cboSampleSize2.Items.Add(txtSampSize5.Text)
            .cboSampleSize2.Items.Add(" ")
        End With

        With frmSampAttribs
            .radSampSize0.Text = txtSampSize0.Text
            .radSampSize1.Text = txtSampSize1.Text
            .radSampSize2.Text = txtSampSize2.Text
            .radSampSize3.Text = txtSampSize3.Text
            .radSampSize4.Text = txtSampSize4.Text
            .radSampSize5.Text = txtSampSize5.Text
        End With

        SampleSizeArray = {txtSampSize0.Text, txtSampSize1.Text, txtSampSize2.Text, txtSampSize3.Text, txtSampSize4.Text, txtSampSize5.Text}

        'Set sample preservation values
        With Form1
            ' Preservation values go only to Form1's combo and the radio captions, with no blank
            ' item and no shared array.
            .cboSamplePres.Items.Add(txtSamplePres0.Text)
            .cboSamplePres.Items.Add(txtSamplePres1.Text)
            .cboSamplePres.Items.Add(txtSamplePres2.Text)
            .cboSamplePres.Items.Add(txtSamplePres3.Text)
            .cboSamplePres.Items.Add(txtSamplePres4.Text)
            .cboSamplePres.Items.Add(txtSamplePres5.Text)
        End With

        With frmSampAttribs
            .radSampPres0.Text = txtSamplePres0.Text
            .radSampPres1.Text = txtSamplePres1.Text
            .radSampPres2.Text = txtSamplePres2.Text
            .radSampPres3.Text = txtSamplePres3.Text
            .radSampPres4.Text = txtSamplePres4.Text
            .radSampPres5.Text = txtSamplePres5.Text
        End With

        'Update arrays to hold relative abundance definitions
        For ctr = 0 To 9
            ' Rows 0 to 9 exist only because Load set RowCount to 10; columns 0 to 4 map in order
            ' to the five arrays, and a cell the user never filled yields Nothing.
            TaxRelAbund(ctr) = dgvSetupTaxAbunds.Rows(ctr).Cells(0).Value
            TaxAbundNum(ctr) = dgvSetupTaxAbunds.Rows(ctr).Cells(1).Value
            TaxLo(ctr) = dgvSetupTaxAbunds.Rows(ctr).Cells(2).Value
            TaxHi(ctr) = dgvSetupTaxAbunds.Rows(ctr).Cells(3).Value
            TaxAbundSymb(ctr) = dgvSetupTaxAbunds.Rows(ctr).Cells(4).Value
            ' The counter goes up once per row, so each OK adds ten to whatever value it already
            ' held rather than setting it.
            NumTaxAbundDefs = NumTaxAbundDefs + 1
        Next

        'Update arrays to hold paleobathymetry information
        For ctr = 0 To 11
            ' Twelve rows match dgvBath.RowCount from Load; numbers and descriptions share the
            ' same index.
            BathNum(ctr) = dgvBath.Rows(ctr).Cells(0).Value
        Next

        For ctr = 0 To 11
            BathDescription(ctr) = dgvBath.Rows(ctr).Cells(1).Value
        Next

        For ctr = 0 To 19
            ' Trim turns an empty cell's Nothing into an empty string, so unused group rows store
            ' "" rather than Nothing.
            HistoGroupName(ctr) = Trim(dgvGroups.Rows(ctr).Cells(0).Value)
            HistoGroupTypeID(ctr) = Trim(dgvGroups.Rows(ctr).Cells(1).Value)
        Next

        ' SaveDefaults runs only after every array above is current; the abundance menu items are
        ' removed before the mini dictionary items are added and loaded.
        Form1.SaveDefaults()
        Form1.RemoveAbundContextMenuItems()
        Form1.AddMiniDictContextMenuItems()
        Form1.LoadMiniDict()

        'Update Labels on Lithology data input screen
        frmLithology.lblLith1.Text = txtLith1.Text
        frmLithology.lblLith2.Text = txtLith2.Text
        frmLithology.lblLith3.Text = txtLith3.Text
        frmLithology.lblLith4.Text = txtLith4.Text
        frmLithology.lblLith5.Text = txtLith5.Text
        frmLithology.lblLith6.Text = txtLith6.Text
        frmLithology.lblLith7.Text = txtLith7.Text
        frmLithology.lblLith8.Text = txtLith8.Text
        frmLithology.lblLith9.Text = txtLith9.Text
        frmLithology.lblLith10.Text = txtLith10.Text

        ' Reached only when every step succeeded; after an error the form stays open for another
        ' try.
        Close()

        Exit Sub

ErrHandler:
        ' Shows the error number and its text; the method then ends with the form still open.
        MsgBox("Error opening or reading Default.file.... " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    Private Sub butCancel_SaveDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel_SaveDefaults.Click

        ' Closes without copying any text box or grid value, though radio, check box and path
        ' settings changed earlier already took effect.
        Close()

    End Sub


    ''' <summary>
    ''' Only edits to the abundance grid raise this flag; the other grids and text boxes do not.
    ''' </summary>
    Private Sub dgvSetupTaxAbunds_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSetupTaxAbunds.CellValueChanged
        'Save to file is initiated by user for this form
        SetupHasChanged = True
    End Sub

    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These counts must be at least the loop bounds in the OK handler; fewer rows would make
        ' Rows(ctr) fail and send that handler to its error message.
        dgvSetupTaxAbunds.RowCount = 10
        dgvBath.RowCount = 12
        dgvGroups.RowCount = 20
    End Sub

    Private Sub optClientTypeIndustry_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optClientTypeIndustry.CheckedChanged
        ' These radio buttons share a group, so unchecking Industry also fires this handler. The
        ' Else branch is what sets ClientType to BELDEZO; the BELDEZO handler itself never sets it.
        If optClientTypeIndustry.Checked = True Then
            ClientType = "INDUSTRY"
            ' Choosing Industry disables the web choice group; the Else branch re-enables it.
            grpWhichWeb.Enabled = False
        Else
            ClientType = "BELDEZO"
            grpWhichWeb.Enabled = True
        End If
    End Sub

    Private Sub radCountDisplayNums_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCountDisplayNums.CheckedChanged
        ' Unchecking this button, for example by choosing the other display option, stores
        ' "SYMBS", so the mode always follows this one button.
        If radCountDisplayNums.Checked = True Then
            CountDisplayMode = "NUMS"
        Else
            CountDisplayMode = "SYMBS"
        End If
    End Sub

    Private Sub chkFinalSampleView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFinalSampleView.CheckedChanged
        If chkFinalSampleView.Checked = True Then
            ' Mirrors the check box directly, so the setting changes before OK or Cancel is
            ' pressed.
            ShowFinalSampleView = True
        Else
            ShowFinalSampleView = False
        End If
    End Sub

    Private Sub optClientTypeBELDEZO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optClientTypeBELDEZO.CheckedChanged
        If optClientTypeBELDEZO.Checked = True Then
            ' Only re-enables the group; ClientType itself is set by the Industry handler's Else
            ' branch, which fires in the same change.
            grpWhichWeb.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A chosen file is written into txtBugCAD_Path, whose TextChanged handler then stores the
    ''' trimmed path in the shared setting; cancelling the dialog leaves the text box unchanged.
    ''' </summary>
    Private Sub cmdBrowseForBugCAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseForBugCAD.Click

        Dim lastPath As String

        On Error GoTo ErrHandler

        lastPath = ""

        'Assign dialog box filters and default extension
        OpenFileDialog1.FileName = "C:\Program Files\ElnoNia, Inc\*.exe"
        OpenFileDialog1.DefaultExt = ".exe"
        OpenFileDialog1.Filter = "ElnoNia Program (*.EXE)|*.exe"

        ' Clearing FileName leaves the dialog's file name box empty, so only InitialDirectory and
        ' the filter decide what it shows.
        OpenFileDialog1.FileName = Nothing

        If lastPath <> "" Then
            OpenFileDialog1.InitialDirectory = lastPath
        Else
            OpenFileDialog1.InitialDirectory = "C:\Program Files\ElnoNia, Inc\"
        End If

        'Open up the dialog box so user can pick out the path and file name....
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtBugCAD_Path.Text = OpenFileDialog1.FileName
        End If

        Exit Sub

ErrHandler:

        If Err.Number <> 32755 Then ' User pressed cancel button
            MsgBox("Error browsing for BugCAD Program. " & Err.Number & " - " & ErrorToString(Err.Number))
        End If

    End Sub

    Private Sub txtBugCAD_Path_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBugCAD_Path.TextChanged
        ' Runs on every edit, including the one from the browse button, so the shared path is
        ' trimmed and updated before OK is pressed.
        BugCAD_Path = Trim(txtBugCAD_Path.Text)
    End Sub

End Class
