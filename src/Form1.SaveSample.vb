Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Database Management "

#End Region ' Database Management

#Region " Sample Management "

    ''' <summary>
    ''' Closes the open sample by appending one record (from an "@" ID line to a "..." line) to the
    ''' project file, or for an edited sample to editsamp.tmp, which is then copied over the project
    ''' file.
    ''' </summary>
    Public Sub CloseSaveCurrentSample()
        ' If working on a sample, close/save this sample

        On Error GoTo CloseSaveTroubleshoot

        Dim OutFile As String
        Dim I, J As Integer
        Dim SampCount As String
        Dim BugHash As Long

        BugHash = 0


        '-> Disable the timer. Sample window can no longer be left unattended & restart after closing sample
        Timer1.Enabled = False
        statlblTimer.Text = ""
        SampCount = 0
        statlblTotAbund.Text = "Total: "


        '-> Backup before closing sample
        BackUpSample()

        '-> Just return if user entered '<=' sign and then aborts save procedure by hitting CANCEL
        If (SampleID = "") Then Exit Sub

        ' Only new samples go into the list, so re-saving an edited sample adds no duplicate
        ' entry.
        cboSamples.Text = ""
        '-> Add this sample name to the sample listing that appears in the 'samples' drop down listing
        'Oct 14 '21 -> Don't run this if user is editing a preexisiting sample
        If (SavePreExistingSample = False) Then cboSamples.Items.Add(SampleID)

        '-> If sample is pre-existing (being edited), save to temporary file first, 
        '   otherwise save to project file
        If (SavePreExistingSample = True) Then
            ' This must run before the writer opens editsamp.tmp, because the record is appended
            ' to whatever the file already holds.
            Call CreateEditSampTmp()
        End If

        If (SavePreExistingSample = True) Then
            OutFile = BugWinDir & "\editsamp.tmp"
        Else
            OutFile = BugWinDir & "\" & Project
        End If

        Dim TotCount As String
        ' The second argument appends, and creates the file if it does not exist yet.
        Dim ErrF As New StreamWriter(OutFile, True)

        'Added Aug 11 '23
        If ClientType = "BELDEZO" Then
            ' Both branches start the record with "@" and the sample ID.
            ErrF.WriteLine("@" & SampleID)

            ErrF.WriteLine("BELDEZO Sample ID: " & BELDEZO_Sample_ID)
            If Trim$(BELDEZO_Top_cm) <> "" Then ErrF.WriteLine("BELDEZO Top [cm]: " & Trim$(BELDEZO_Top_cm))
            If Trim$(BELDEZO_Bottom_cm) <> "" Then ErrF.WriteLine("BELDEZO Bottom [cm]: " & Trim$(BELDEZO_Bottom_cm))
            If Trim$(BELDEZO_Top_Depth_m) <> "" Then ErrF.WriteLine("BELDEZO Top Depth [m]: " & Trim$(BELDEZO_Top_Depth_m))
            If Trim$(BELDEZO_Bottom_Depth_m) <> "" Then ErrF.WriteLine("BELDEZO Bottom Depth [m]: " & Trim$(BELDEZO_Bottom_Depth_m))
            If Trim$(BELDEZO_Zone_Name) <> "" Then ErrF.WriteLine("BELDEZO Zone name: " & Trim$(BELDEZO_Zone_Name))
            If Trim$(BELDEZO_Zone_Name_Short) <> "" Then ErrF.WriteLine("BELDEZO Zone name (short): " & Trim$(BELDEZO_Zone_Name_Short))
            If Trim$(BELDEZO_Datum_Name) <> "" Then ErrF.WriteLine("BELDEZO Datum name: " & Trim$(BELDEZO_Datum_Name))
            If Trim$(BELDEZO_Genus_Species_Lower) <> "" Then ErrF.WriteLine("BELDEZO Genus Species Lower: " & Trim$(BELDEZO_Genus_Species_Lower))
            If Trim$(BELDEZO_Genus_Species_Upper) <> "" Then ErrF.WriteLine("BELDEZO Genus Species Upper: " & Trim$(BELDEZO_Genus_Species_Upper))
            If Trim$(BELDEZO_BiostratComments) <> "" Then ErrF.WriteLine("BELDEZO Biostrat Comment: " & Trim$(BELDEZO_BiostratComments))
        Else
            ErrF.WriteLine("@" & SampleID)
        End If

        If Trim$(CoreID) <> "" Then ErrF.WriteLine("Core: " & CoreID)
        If Trim$(SectionID) <> "" Then ErrF.WriteLine("Section: " & SectionID)
        If Trim$(Interval1) <> "" Then ErrF.WriteLine("Interval 1: " & Interval1)
        If Trim$(Interval2) <> "" Then ErrF.WriteLine("Interval 2: " & Interval2)
        If Trim$(txtBiostrat.Text) <> "" Then ErrF.WriteLine("! " & Trim$(txtBiostrat.Text))
        If Trim$(cmbConfidence.Text) <> "" Then ErrF.WriteLine("Confidence: " & Trim$(cmbConfidence.Text))
        If Trim$(txtSequence.Text) <> "" Then ErrF.WriteLine("Sequence: " & Trim$(txtSequence.Text))
        If Trim$(txtSecondaryComment.Text) <> "" Then ErrF.WriteLine("Secondary Comment: " & Trim$(txtSecondaryComment.Text))
        ' When the box is checked this line is written even if Paleontologist is blank.
        If frmSetup.chkIncludePaleontInData.Checked = True Then ErrF.WriteLine("Paleontologist: " & Trim$(Paleontologist))

        If Trim$(SampType) <> "" Then ErrF.WriteLine("Sample Type: " & Trim$(SampType))
        If Trim$(SampSize) <> "" Then ErrF.WriteLine("Sample Size: " & Trim$(SampSize))
        ' "None" in any letter case counts as no preservation and is not written.
        If (Trim$(cboSamplePres.Text) <> "" And Trim$(UCase(cboSamplePres.Text)) <> "NONE") Then
            ErrF.WriteLine("Sample Preservation: " & Trim$(cboSamplePres.Text))
        End If
        If Trim$(ScaleFactor) <> "" Then ErrF.WriteLine("Scale Factor: " & Trim$(ScaleFactor))

        If Trim$(txtBathymetry.Text) <> "" Then
            ErrF.WriteLine("Bathymetry: " & CurrentBathNum & " - " & CurrentBathDescription)
        End If

        ' The indexes run 0 to 19, so ImpFirstOcc and SignifReocc need at least 20 elements.
        For I = 0 To 19
            If Trim$(ImpFirstOcc(I)) <> "" Then ErrF.WriteLine("Important First Occurrence: " & ImpFirstOcc(I))
        Next I

        For I = 0 To 19
            If Trim$(SignifReocc(I)) <> "" Then ErrF.WriteLine("Significant Reoccurrence: " & SignifReocc(I))
        Next I

        If Trim$(Zone) <> "" Then ErrF.WriteLine("Zone: " & Zone)
        If Trim$(Age) <> "" Then ErrF.WriteLine("Age: " & Age)
        If Trim$(Ma) <> "" Then ErrF.WriteLine("Ma: " & Ma)
        If Trim$(Formation) <> "" Then ErrF.WriteLine("Formation: " & Formation)
        If Trim$(BioEvent) <> "" Then ErrF.WriteLine("Event: " & BioEvent)

        For I = 0 To NumInMast - 1
            ' Counts of -1 and -2 are written as "?" and "+" with no number and never add to the
            ' total.
            If Fossil(I).BugCount = -1 Then ErrF.WriteLine("-" & Fossil(I).SpecName & "          [  ?  ]  " & Fossil(I).TypeID)
            If Fossil(I).BugCount = -2 Then ErrF.WriteLine("-" & Fossil(I).SpecName & "          [  +  ]  " & Fossil(I).TypeID)
            If Fossil(I).BugCount > 0 Then
                ' Right-aligns the count in five characters, so 42 becomes "   42". Counts of five
                ' or more digits are left as they are.
                SampCount = Trim(Str(Fossil(I).BugCount))
                If (Len(SampCount)) < 5 Then
                    SampCount = "     " & SampCount
                    SampCount = SampCount.Substring(SampCount.Length - 5, 5)
                End If

                'If member info was selected, call this "Show Image", and this doesn't need to be saved in bugfile
                If Trim$(Fossil(I).BugRelAbund) = "Show Image" Then Fossil(I).BugRelAbund = ""

                ' Together with the next lines, this makes the relative abundance exactly 10
                ' characters by padding short values and cutting long ones.
                If Len(Fossil(I).BugRelAbund) < 10 Then
                    Fossil(I).BugRelAbund = Fossil(I).BugRelAbund & "          " 'Add spaces at the end
                    Fossil(I).BugRelAbund = Fossil(I).BugRelAbund.Substring(0, 10)
                End If
                Fossil(I).BugRelAbund = Fossil(I).BugRelAbund.Substring(0, 10)

                ' TypeID must hold at least two characters. Only typed species (not "00") are
                ' written with "=" and added to the total.
                If Trim$(Fossil(I).TypeID.Substring(0, 2)) = "00" Then 'First character in type id code is '1' for IFO, '2' for SRO, '0' for no type. Second char. for for specific event.
                    ErrF.WriteLine("-" & Fossil(I).SpecName & Fossil(I).BugRelAbund & "[" & SampCount & "]  " & Fossil(I).TypeID)
                Else
                    ErrF.WriteLine("=" & Fossil(I).SpecName & Fossil(I).BugRelAbund & "[" & SampCount & "]  " & Fossil(I).TypeID)
                    BugHash = (BugHash + CDbl(SampCount))
                End If
            End If
        Next

        'Need to put this after the for loop, because BugHash is summed in the for loop.
        TotCount = Convert.ToString(BugHash)

        '-> User requested to save this
        TotCount = "     " & TotCount
        ' The total always takes five characters, so 137 becomes "  137", and only totals up to
        ' 99999 show in full.
        TotCount = TotCount.Substring(TotCount.Length - 5, 5)

        ErrF.WriteLine("Total Abundance:                           [" & TotCount & "]")
        LithString = Trim$(txtSampleLith.Text)

        If Trim$(LithString) <> "" Then
            ErrF.WriteLine("$ Lithology: " & LithString)
        End If

        AccessLith = Trim$(txtAccessLith.Text)
        If Trim$(AccessLith) <> "" Then ErrF.WriteLine("Lithologic Accessories: " & AccessLith)

        For J = 0 To (dgvFootnotes.Rows.Count - 1)
            If Trim$(dgvFootnotes.Rows(J).Cells.Item(0).Value) <> "" Then ErrF.WriteLine("*" & dgvFootnotes.Rows(J).Cells.Item(0).Value)
        Next

        ' Clearing happens after the footnotes are written, so they go only into this sample's
        ' record.
        dgvFootnotes.Rows.Clear()

        ' The parts are not zero-padded, so 3 minutes 5 seconds is written "3:5".
        If IncludeTimeStampinData = True Then ErrF.WriteLine("Time: " & MinuteCount & ":" & SecondCount)

        ' "..." ends the sample record.
        ErrF.WriteLine("...")
        ' The writer must be closed before editsamp.tmp is extended and copied below.
        ErrF.Close()

        LithString = ""
        AccessLith = ""

        '-> Initialize timer settings - Oct 14 '21
        MinuteCount = 0
        SecondCount = 0

        '-> if saving to a pre-existing sample, append the editsamp.tmp file
        If (SavePreExistingSample = True) Then
            ' The project file is backed up to ".bak" before editsamp.tmp overwrites it.
            Call AddBottomToEditSampTmp()

            'Backup project file
            File.Copy(BugWinDir & "\" & Project, BugWinDir & "\" & Project & ".bak", True)

            'Make a copy of the edited sample over the existing project file
            File.Copy(BugWinDir & "\editsamp.tmp", BugWinDir & "\" & Project, True)
        End If

        Call InitializeSampleInfo()

        grpCurrentSample.Visible = True

        Exit Sub

CloseSaveTroubleshoot:
        If ErrF IsNot Nothing Then ErrF.Close()
        MsgBox("Error closing/saving existing sample. " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub


#End Region ' Sample Management

End Class
