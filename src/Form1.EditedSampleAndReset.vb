' Builds a read-only text preview of the current sample, rebuilds a project file around one
' sample, resets the sample entry state, and colours master-dictionary cells. FinalSampleView
' turns shared fields, form controls and the Fossil array into marker-prefixed lines: "@" for the
' sample header, "!" for the biostrat comment, "-" or "=" for taxa, "$" for lithology, "*" for
' footnotes and "..." to close. CreateEditSampTmp writes editsamp.tmp with the project lines above
' a sample's header, and AddBottomToEditSampTmp appends the lines that follow that sample's "."
' terminator. Calling CreateEditSampTmp first keeps the top part ahead of the appended tail.
' InitializeSampleInfo clears the fields the preview reads, but keeps any lithology, bathymetry,
' preservation, size or type the user asked to remember.
Imports Queens_ImageControl
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Resources
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub FinalSampleView() 'final view before closing
        ' Any runtime error jumps to Errhand, which reports it in a message box and does not show
        ' the dialog. One such error is a TypeID shorter than two characters at the Substring call
        ' below.
        On Error GoTo Errhand:
        Dim Dummy As String
        Dim CountMe As Integer
        Dim ValueIn As String
        Dim Total As Long
        Dim Trimmed As String
        Trimmed = Trim(Total)
        Total = 0
        ' The preview text and the cancel flag are reset on every call, so text from an earlier
        ' preview never carries over.
        frmFinalSampleView.txtFinalSampleView.Text = ""
        FinalSampleView_Cancel = False 'reset variable
        statlblTotAbund.Text = "Total: "
        ' With no current sample there is nothing to show. InitializeSampleInfo leaves SampleID
        ' empty, so a preview right after a reset exits here.
        If SampleID = "" Then
            Exit Sub
        End If
        ' BELDEZO clients get a labelled header line for each non-blank metadata field. Other
        ' clients get a single "@" header line.
        If ClientType = "BELDEZO" Then
            frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Sample ID: " & BELDEZO_Sample_ID & vbNewLine
            frmFinalSampleView.Text = "Sample ID: " & BELDEZO_Sample_ID
            If (Trim(BELDEZO_Top_cm) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Top [cm]: " & Trim(BELDEZO_Top_cm) & vbNewLine
            End If
            If (Trim(BELDEZO_Bottom_cm) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Bottom [cm]: " & Trim(BELDEZO_Bottom_cm) & vbNewLine
            End If
            If (Trim(BELDEZO_Top_Depth_m) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Top Depth [m]: " & Trim(BELDEZO_Top_Depth_m) & vbNewLine
            End If
            If (Trim(BELDEZO_Bottom_Depth_m) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Bottom Depth [m]: " & Trim(BELDEZO_Bottom_Depth_m) & vbNewLine
            End If
            If (Trim(BELDEZO_Zone_Name) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Zone name: " & Trim(BELDEZO_Zone_Name) & vbNewLine
            End If
            If (Trim(BELDEZO_Zone_Name_Short) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Zone name (short): " & Trim(BELDEZO_Zone_Name_Short) & vbNewLine
            End If
            If (Trim(BELDEZO_Datum_Name) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Datum name: " & Trim(BELDEZO_Datum_Name) & vbNewLine
            End If
            If (Trim(BELDEZO_Genus_Species_Lower) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Genus Species Lower: " & Trim(BELDEZO_Genus_Species_Lower) & vbNewLine
            End If
            If (Trim(BELDEZO_Genus_Species_Upper) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Genus Species Upper: " & Trim(BELDEZO_Genus_Species_Upper) & vbNewLine
            End If
            If (Trim(BELDEZO_BiostratComments) <> "") Then
                frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "BELDEZO Biostrat Comment: " & Trim(BELDEZO_BiostratComments) & vbNewLine
            End If
        Else
            frmFinalSampleView.Text = "Sample ID: " & SampleID
            ' The "@" line is the only place the sample ID appears in the body for non-BELDEZO
            ' clients.
            frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "@" & SampleID & vbNewLine
        End If
        If Trim(CoreID) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Core: " & CoreID & vbNewLine
        If Trim(SectionID) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Section: " & SectionID & vbNewLine
        If Trim(Interval1) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Interval 1: " & Interval1 & vbNewLine
        If Trim(Interval2) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Interval 2: " & Interval2 & vbNewLine
        If Trim(txtBiostrat.Text) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "! " & Trim(txtBiostrat.Text) & vbNewLine
        If Trim(txtSecondaryComment.Text) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "Secondary Comment: " & Trim(txtSecondaryComment.Text) & vbNewLine
        ' When the setup box is checked, this line is written even if Paleontologist is blank.
        If frmSetup.chkIncludePaleontInData.Checked = True Then
            frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "Paleontologist: " & Trim(Paleontologist) & vbNewLine
        End If
        If Trim(SampType) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Sample Type: " & Trim(SampType) & vbNewLine
        If Trim(SampSize) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Sample Size: " & Trim(SampSize) & vbNewLine
        ' The comparison is made on the upper-cased text, so "None", "none" and "NONE" are all
        ' left out of the preview.
        If (Trim(cboSamplePres.Text) <> "") And (Trim(UCase(cboSamplePres.Text)) <> "NONE") Then
            frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "Sample Preservation: " & Trim(cboSamplePres.Text) & vbNewLine
        End If
        If Trim(ScaleFactor) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Scale Factor: " & Trim(ScaleFactor) & vbNewLine
        ' Whether this line appears depends on the bathymetry text box, but the values printed
        ' come from CurrentBathNum and CurrentBathDescription.
        If Trim(txtBathymetry.Text) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Bathymetry: " & CurrentBathNum & " - " & CurrentBathDescription & vbNewLine
        ' Both event arrays are scanned over indexes 0 to 19. Blank slots, and slots emptied by
        ' Array.Clear in InitializeSampleInfo, are skipped because Trim turns Nothing into "".
        For CountMe = 0 To 19
            If Trim(ImpFirstOcc(CountMe)) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
            frmFinalSampleView.txtFinalSampleView.Text & "Important First Occurrence: " & ImpFirstOcc(CountMe) & vbNewLine
        Next CountMe
        For CountMe = 0 To 19
            If Trim(SignifReocc(CountMe)) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
           frmFinalSampleView.txtFinalSampleView.Text & "Significant Reoccurrence: " & SignifReocc(CountMe) & vbNewLine
        Next CountMe
        If Trim(Zone) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Zone: " & Trim(Zone) & vbNewLine
        If Trim(BioEvent) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Event: " & Trim(BioEvent) & vbNewLine
        If Trim(Age) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Age: " & Trim(Age) & vbNewLine
        If Trim(Ma) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Ma: " & Trim(Ma) & vbNewLine
        If Trim(Formation) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Formation: " & Trim(Formation) & vbNewLine
        ' Each taxon is listed by its BugCount. A count of -1 shows as "?", -2 shows as "+", and a
        ' positive count shows as a number. A count of 0 leaves the taxon out of the preview.
        For CountMe = 0 To NumInMast - 1
            If Fossil(CountMe).BugCount = -1 Then frmFinalSampleView.txtFinalSampleView.Text = _
            frmFinalSampleView.txtFinalSampleView.Text & "-" & Fossil(CountMe).SpecName & "          [  ?  ]  " & Fossil(CountMe).TypeID & vbNewLine
            If Fossil(CountMe).BugCount = -2 Then frmFinalSampleView.txtFinalSampleView.Text = _
            frmFinalSampleView.txtFinalSampleView.Text & "-" & Fossil(CountMe).SpecName & "          [  +  ]  " & Fossil(CountMe).TypeID & vbNewLine
            If Fossil(CountMe).BugCount > 0 Then
                ' The count is right-aligned in five characters. For example, 12 becomes "12",
                ' then "     12", and the last five characters give "   12". Counts of five or
                ' more digits skip the padding and are shown whole.
                Dummy = Trim(Str(Fossil(CountMe).BugCount))
                If Len(Dummy) < 5 Then
                    Dummy = "     " & Dummy
                    Dummy = Dummy.Substring(Dummy.Length - 5, 5)
                End If
                ' A "Show Image" placeholder is cleared so that it never appears as a relative
                ' abundance.
                If Trim(Fossil(CountMe).BugRelAbund) = "Show Image" Then
                    Fossil(CountMe).BugRelAbund = ""
                End If
                ' The relative abundance is padded or cut to exactly ten characters, so "Rare"
                ' becomes "Rare      ". The result is written back into Fossil, so the stored
                ' value keeps this width after the preview.
                If Len(Fossil(CountMe).BugRelAbund) < 10 Then
                    Fossil(CountMe).BugRelAbund = Fossil(CountMe).BugRelAbund & "          "
                    Fossil(CountMe).BugRelAbund = Fossil(CountMe).BugRelAbund.Substring(0, 10)
                End If
                Fossil(CountMe).BugRelAbund = Fossil(CountMe).BugRelAbund.Substring(0, 10)
                ' A TypeID that starts with "00" gets a "-" prefix and is not added to the total.
                ' Every other positive-count taxon gets an "=" prefix and is added to the total.
                If Trim(Fossil(CountMe).TypeID.Substring(0, 2)) = "00" Then
                    frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text &
                    "-" & Fossil(CountMe).SpecName & Fossil(CountMe).BugRelAbund & "[" & Dummy & "]  " & Fossil(CountMe).TypeID & vbNewLine
                Else
                    frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text &
                    "=" & Fossil(CountMe).SpecName & Fossil(CountMe).BugRelAbund & "[" & Dummy & "]  " & Fossil(CountMe).TypeID & vbNewLine
                    ' Dummy holds the padded count string, such as "   12". It is converted to a
                    ' number when added to the Long total.
                    Total = Total + Dummy 'running Total
                End If
            End If
        Next CountMe
        ' The total is right-aligned by keeping the rightmost five characters of the padded
        ' string. Only taxa counted in the "=" branch are included.
        ValueIn = Convert.ToString(Total)
        ValueIn = "     " & ValueIn
        ValueIn = ValueIn.Substring(ValueIn.Length - 5, 5)
        frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "Total Abundance:                           [" & ValueIn & "]" & vbNewLine
        ' The lithology fields are refreshed from the text boxes at this point, so they hold what
        ' is on screen when the preview is shown.
        LithString = Trim(txtSampleLith.Text)
        If Trim(LithString) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "$ Lithology: " & LithString & vbNewLine
        AccessLith = Trim(txtAccessLith.Text)
        If Trim(AccessLith) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
        frmFinalSampleView.txtFinalSampleView.Text & "Lithologic Accessories: " & AccessLith & vbNewLine
        ' Every grid row is checked, including an empty new row. Blank or empty cells are skipped.
        For CountMe = 0 To dgvFootnotes.Rows.Count - 1
            If Trim(dgvFootnotes.Rows(CountMe).Cells(0).Value) <> "" Then frmFinalSampleView.txtFinalSampleView.Text = _
            frmFinalSampleView.txtFinalSampleView.Text & "*" & Trim(dgvFootnotes.Rows(CountMe).Cells(0).Value) & vbNewLine
        Next CountMe
        If IncludeTimeStampinData Then
            frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "Time: " & MinuteCount & ":" & SecondCount & vbNewLine
        End If
        ' The "..." line ends the sample block. AddBottomToEditSampTmp finds the end of a sample
        ' by looking for a line that starts with ".".
        frmFinalSampleView.txtFinalSampleView.Text = frmFinalSampleView.txtFinalSampleView.Text & "..." & vbNewLine
        frmFinalSampleView.ShowDialog()
        Exit Sub
Errhand:
        MsgBox("Error viewing sample before closing. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    ''' <summary>
    ''' Appends the part of the project file that follows the current sample. Opening in append mode
    ''' keeps what CreateEditSampTmp and any later writes put in editsamp.tmp. This method has no
    ''' error handler, so I/O errors are passed to the caller.
    ''' </summary>
    Sub AddBottomToEditSampTmp()
        Dim WriteMe As IO.StreamWriter = New StreamWriter(BugWinDir & "\editsamp.tmp", True)
        Dim ReadMe As IO.StreamReader = New StreamReader(BugWinDir & "\" & Project)
        ' Lines are skipped until one matches the sample header. The match ignores the first
        ' character, such as the "@" written in the preview, and compares the whole rest of the
        ' line. CreateEditSampTmp compares only 25 characters. Dummy here is a shared field, not a
        ' local.
        While ReadMe.Peek <> -1
            Dummy = ReadMe.ReadLine
            If Trim(Mid(Dummy, 2)) = SampleID Then Exit While
        End While
        ' Lines are skipped through the sample body up to and including the first line that starts
        ' with ".". Two spaces are appended before taking the first character, so an empty line
        ' gives " " instead of failing in Substring.
        Do
            Dummy = ReadMe.ReadLine & "  "
            Dummy = Dummy.Substring(0, 1)
        Loop Until Dummy = "." OrElse ReadMe.Peek = -1
        ' Everything after the terminator is copied unchanged. If the header or terminator was
        ' never found, the reader is already at end of file and nothing is appended.
        While ReadMe.Peek <> -1
            Dummy = ReadMe.ReadLine
            WriteMe.WriteLine(Dummy)
        End While
        WriteMe.Close()
        ReadMe.Close()
        ' The flag is cleared once the tail has been written.
        SavePreExistingSample = False
    End Sub
    ''' <summary>
    ''' Overwrites editsamp.tmp with every project line before the header of the current sample. The
    ''' header line itself is not copied, and if no header matches, the whole file is copied.
    ''' </summary>
    Sub CreateEditSampTmp()
        Dim ReadMe As System.IO.StreamReader = New StreamReader(BugWinDir & "\" & Project)
        Dim WriteMe As IO.StreamWriter = New StreamWriter(BugWinDir & "\editsamp.tmp")
        Dim TesterString As String
        On Error GoTo Errorhandler
        Do While ReadMe.Peek() <> -1
            TesterString = ReadMe.ReadLine()
            ' Characters 2 through 26 are compared after trimming. This skips the one-character
            ' marker at the start of the header line.
            If Trim(Mid(TesterString, 2, 25)) = SampleID Then
                Exit Do
            Else
                WriteMe.WriteLine(TesterString)
                Continue Do
            End If
        Loop
        WriteMe.Close()
        ReadMe.Close()
        Exit Sub
Errorhandler:
        MsgBox("Error saving existing sample. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    ''' <summary>
    ''' Resets the state for a new sample: grids, fossil counts and relative abundances, comments,
    ''' biostrat fields, scale factor and the two event arrays. Each remembered attribute is cleared
    ''' only when its Remember box is unchecked.
    ''' </summary>
    Public Sub InitializeSampleInfo()
        Dim CountMe As Integer
        Dim CountThis As Integer
        For CountMe = 0 To DataGridMiniDict.RowCount - 1
            ' Only the odd-numbered columns (1, 3, 5, and so on) of the mini dictionary are
            ' blanked. The even columns keep their contents.
            For CountThis = 1 To DataGridMiniDict.ColumnCount - 1 Step 2
                DataGridMiniDict.Rows(CountMe).Cells(CountThis).Value = ""
            Next CountThis
        Next CountMe
        For CountMe = 0 To DataGridCurrentSamp.RowCount - 1
            For CountThis = 0 To DataGridCurrentSamp.ColumnCount - 1
                DataGridCurrentSamp.Rows(CountMe).Cells(CountThis).Value = ""
            Next
        Next
        ' Setting each BugCount to 0 makes FinalSampleView list no taxa until new counts are
        ' entered.
        For CountMe = 0 To NumInMast - 1
            Fossil(CountMe).BugRelAbund = ""
            Fossil(CountMe).BugCount = 0
        Next CountMe
        txtBugWinEditor.Clear()
        grpBugWinEditor.Visible = False
        txtBiostrat.Text = ""
        txtSecondaryComment.Text = ""
        lblCurrentSample.Text = ""
        ' An empty SampleID makes FinalSampleView return without showing anything.
        SampleID = ""
        cboSamples.Text = ""
        statlblSample.Text = "Sample: "
        frmBiostratComments.txtAge.Text = ""
        frmBiostratComments.txtZone.Text = ""
        frmBiostratComments.txtEvent.Text = ""
        frmBiostratComments.txtMa.Text = ""
        Zone = ""
        Age = ""
        Ma = ""
        BioEvent = ""
        Formation = ""
        txtAge.Text = ""
        txtZone.Text = ""
        txtMa.Text = ""
        txtEvent.Text = ""
        cmbConfidence.Text = ""
        txtSequence.Text = ""
        ScaleFactor = ""
        frmSampAttribs.txtScaleFactor.Text = ""
        System.Array.Clear(ImpFirstOcc, 0, ImpFirstOcc.Length)
        System.Array.Clear(SignifReocc, 0, SignifReocc.Length)
        If frmLithology.chkRemember.Checked = False Then 'Clear lith's only if they checked "Don't remember these lithologies"
            frmLithology.txtLith1.Text = ""
            frmLithology.txtLith2.Text = ""
            frmLithology.txtLith3.Text = ""
            frmLithology.txtLith4.Text = ""
            frmLithology.txtLith5.Text = ""
            frmLithology.txtLith6.Text = ""
            frmLithology.txtLith7.Text = ""
            frmLithology.txtLith8.Text = ""
            frmLithology.txtLith9.Text = ""
            frmLithology.txtLith10.Text = ""
            frmLithology.txtLithAccessories.Text = ""

            txtSampleLith.Text = "" 'Clear displayed lithology for editsamp existing
            txtAccessLith.Text = ""
        End If
        ' Only the bathymetry text and number are cleared. CurrentBathDescription keeps its value,
        ' but the preview prints it only when the text box is non-blank.
        If chkRememberBath.Checked = False Then
            txtBathymetry.Text = ""
            CurrentBathNum = ""
        End If
        If chkRemembPreservation.Checked = False Then
            cboSamplePres.Text = ""
            SampPres = ""
        End If
        If chkRemembSampSize.Checked = False Then
            cboSampleSize2.Text = ""
            SampSize = ""
        End If
        If chkRemembSampType.Checked = False Then
            cboSampleType2.Text = ""
            SampType = ""
        End If
    End Sub
    ''' <summary>
    ''' The clicked menu item's text is used both as a colour name and as the cell value.
    ''' Color.FromName gives a transparent, all-zero colour for names it does not recognise.
    ''' </summary>
    Private Sub ContextMenuDictColors_ItemClicked(sender As Object,
                                     e As ToolStripItemClickedEventArgs
                                     ) Handles ContextMenuDictColors.ItemClicked
        Dim ToolText As String = e.ClickedItem.Text
        Dim ToolColor As Color
        ToolColor = Color.FromName(ToolText)

        Dim CountMe As Integer
        ' In each row, a selected column 3 cell gets the colour as its background. A selected
        ' column 4 cell gets it as its text colour. When both cells in a row are selected, the
        ' ElseIf updates only column 3.
        For CountMe = 0 To DataGridMastDict.RowCount - 1
            If DataGridMastDict.Rows(CountMe).Cells(3).Selected Then
                DataGridMastDict.Rows(CountMe).Cells(3).Style.BackColor = ToolColor
                DataGridMastDict.Rows(CountMe).Cells(3).Value = ToolText
            ElseIf DataGridMastDict.Rows(CountMe).Cells(4).Selected Then
                DataGridMastDict.Rows(CountMe).Cells(4).Style.ForeColor = ToolColor
                DataGridMastDict.Rows(CountMe).Cells(4).Value = ToolText
            End If
        Next

    End Sub


End Class
