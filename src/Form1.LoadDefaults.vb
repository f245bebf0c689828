' Form1's startup settings loader reads default.fil from BugWinDir and pushes each stored value
' into shared fields and into controls on Form1 and several other forms. The file is a flat list
' of bracketed header lines, each followed by a fixed number of value lines that only the matching
' Case reads, so a section's layout must match its Case exactly. Some sections depend on ones read
' earlier: [Client Type] decides whether [Current Project] opens the project file, and the sample
' type, size and preservation lists must come before their "Current" sections so the radio button
' texts exist to match against. If the file is missing, the user is sent to the Setup dialog. Any
' runtime error jumps to one handler that closes the reader and reports the error number.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub LoadDefaults()
        ' Any runtime error in any section jumps straight to ErrHandler, so sections after the
        ' failing one are not applied, while values already assigned stay in place.
        On Error GoTo ErrHandler
        Dim Line As String
        Dim sr As System.IO.StreamReader

        NumTaxAbundDefs = 0 'The number of standard or user-defined Rel. Abund assignments... would includes AC, A, etc.

        ' This flag is cleared once the whole file has been read without error, or found missing.
        In_LoadDefaults = True

        ' When the file is absent, the Else branch shows the Setup dialog and leaves without
        ' reading anything.
        If System.IO.File.Exists(BugWinDir & "\default.fil") = True Then 'if default is missing from C:\BugWin, the manage via the startup message....

            sr = New System.IO.StreamReader(BugWinDir & "\default.fil")

            frmNewSample.cboSampleTypes.Items.Clear()
            frmNewSample.cboSampleSize.Items.Clear()

            ' Each pass reads one line and treats it as a section header; a line matching no Case,
            ' such as a stray value line, is skipped and the next line is tried.
            Do While sr.Peek() <> -1
                Line = sr.ReadLine()

                Select Case Line
                    Case "[Paleo Company]"
                        PaleoCompany = sr.ReadLine()
                        frmSetup.txtPaleoCompany.Text = PaleoCompany

                    Case "[Paleontologist]"
                        Paleontologist = sr.ReadLine()
                        frmSetup.txtPaleontologist.Text = Paleontologist

                    Case "[Paleont Data Field]"
                        Line = sr.ReadLine
                        ' Only the exact texts TRUE and FALSE, ignoring case and surrounding
                        ' spaces, change PaleonField; any other text keeps its previous value, and
                        ' the checkbox is only ever set to checked here, never cleared.
                        If Trim(UCase(Line)) = "FALSE" Then PaleonField = False
                        If Trim(UCase(Line)) = "TRUE" Then PaleonField = True
                        If PaleonField = True Then
                            frmSetup.chkIncludePaleontInData.Checked = True
                        End If

                    Case "[Client Type]"
                        Line = sr.ReadLine

                        ' Anything other than TRUE, including a blank line, selects BELDEZO.
                        If Trim(UCase(Line)) = "TRUE" Then

                            ClientType = "INDUSTRY"
                            frmSetup.optClientTypeIndustry.Checked = True
                            frmBiostratComments.grpBiostrat_Industry.Left = 10
                            frmBiostratComments.grpBiostrat_Industry.Visible = True
                            frmBiostratComments.grpBiostrat_BELDEZO.Visible = False


                            'the reporting web server section works only for BELDEZO client
                            frmSetup.grpWhichWeb.Enabled = False


                        Else

                            ClientType = "BELDEZO"
                            frmSetup.optClientTypeBELDEZO.Checked = True

                            ' The sample combo is widened only for the BELDEZO client; the
                            ' INDUSTRY branch leaves its width unchanged.
                            cboSamples.Width = 210

                            frmBiostratComments.grpBiostrat_BELDEZO.Left = 10
                            frmBiostratComments.grpBiostrat_Industry.Visible = False
                            frmBiostratComments.grpBiostrat_BELDEZO.Visible = True


                            'the reporting web server section works only for BELDEZO client
                            frmSetup.grpWhichWeb.Enabled = True

                        End If

                    Case "[Include Time Stamp in Data]"
                        Line = sr.ReadLine
                        If Trim(UCase(Line)) = "FALSE" Then IncludeTimeStampinData = False
                        If Trim(UCase(Line)) = "TRUE" Then IncludeTimeStampinData = True
                        If IncludeTimeStampinData = True Then
                            frmSetup.chkIncludeTimeStamp.Checked = True
                        End If

                    Case "[Current Project]"
                        ' The project line is consumed only when Project is blank; if Project
                        ' already holds a name, the stored line is left for the main loop, which
                        ' skips it unless it happens to match a header.
                        If Trim(Project) = "" Then Project = sr.ReadLine()
                        ' The same status label is also written by [Current Master Dictionary], so
                        ' whichever of the two sections comes later in the file decides what it
                        ' shows.
                        statlblMasterDict.Text = "Project: " & Project
                        Dim From1stCharIs1 As Integer
                        From1stCharIs1 = InStr(Project, ".")
                        ' The prefix is everything before the first dot, e.g. "ABC.PRJ" gives
                        ' "ABC"; a name without a dot makes InStr return 0, the length becomes -1,
                        ' and Substring throws, which ends the load in ErrHandler.
                        ProjectPrefix = Project.Substring(0, (From1stCharIs1 - 1))


                        ' ClientType is tested as it stands at this point, so the project file is
                        ' read only if [Client Type] appeared earlier in default.fil.
                        If ClientType = "BELDEZO" Then
                            'read project file and get Shipboard info


                            Dim srProjectFil = New System.IO.StreamReader(BugWinDir & "\" & Project)
                            ' Do...Loop Until reads at least one line and stops at a line
                            ' beginning " @@@@@" or at the end of the project file; a missing
                            ' project file makes the StreamReader constructor throw, which is
                            ' handled by ErrHandler.
                            Do
                                ' Forty-five spaces are appended so the Substring tests below
                                ' cannot run past the end of a short or empty line; at end of file
                                ' ReadLine returns Nothing, which concatenates to 45 spaces and
                                ' matches no label.
                                Line = srProjectFil.ReadLine & Space(45)

                                If Line.Substring(0, 19) = "BELDEZO Expedition:" Then
                                    ' Mid is 1-based. The 19-character label plus one separator
                                    ' means the value starts at 21, e.g. "BELDEZO Expedition: 342"
                                    ' gives "342".
                                    BELDEZO_Expedition = Trim(Mid(Line, 21))
                                End If
                                If Line.Substring(0, 13) = "BELDEZO Site:" Then
                                    ' "BELDEZO Site:" and "BELDEZO Hole:" are 13 characters, so the
                                    ' value starts at 15.
                                    BELDEZO_Site = Trim(Mid(Line, 15))
                                End If
                                If Line.Substring(0, 13) = "BELDEZO Hole:" Then
                                    BELDEZO_Hole = Trim(Mid(Line, 15))
                                End If
                                ' "Fossil Type:" is 12 characters, so with one separator the value
                                ' starts at 14.
                                If Line.Substring(0, 12) = "Fossil Type:" Then
                                    BELDEZO_FossilType = Trim(Mid(Line, 14))
                                End If

                            Loop Until Line.Substring(0, 6) = " @@@@@" Or srProjectFil.Peek() = -1
                            ' The project file reader is closed here on the normal path.
                            srProjectFil.Close()
                        End If

                    Case "[Current MiniDic]"
                        CurrentMini = sr.ReadLine()
                        statlblMiniDic.Text = "Mini Dic: " & CurrentMini

                    Case "[Current Master Dictionary]"

                        MasterDict = sr.ReadLine()
                        ' Only the file name part of the stored path is kept, e.g.
                        ' "Dicts\master.dic" becomes "master.dic".
                        MasterDict = System.IO.Path.GetFileName(MasterDict)

                        statlblMasterDict.Text = "Master Dictionary: " & MasterDict

                    Case "[Show Taxon Counts]"
                        ' The value line is read and discarded so the main loop does not see it as
                        ' a header.
                        Line = sr.ReadLine()

                    Case "[Fossil Type]"
                        ' This section reads no value line; it only remaps the FossType already in
                        ' memory, FOR to DEF and NAN to DEN, ignoring case.
                        If UCase(FossType) = "FOR" Then FossType = "DEF"
                        If UCase(FossType) = "NAN" Then FossType = "DEN"

                    Case "[Sample Interval]"
                        Line = sr.ReadLine()
                        ' Val takes the leading number and ignores the rest, so "12.5 cm" gives
                        ' 12.5 and non-numeric text gives 0.
                        SampInterval = Val(Line)
                        frmNewSample.txtSampleInterval.Text = SampInterval
                    Case "[Exam Interval]"
                        Line = sr.ReadLine()
                        ExamInterval = Val(Line)
                        frmNewSample.txtExamInterval.Text = ExamInterval
                    Case "[Beep Value]"
                        Line = sr.ReadLine()
                        ' The beep value is only copied to the Setup text box and is not parsed
                        ' here, unlike BeepTotAbund below.
                        frmSetup.txtBeepTime.Text = Line
                    Case "[BeepTotAbund]"
                        Line = sr.ReadLine()
                        frmSetup.txtBeepTotAbund.Text = Line
                        BeepTotAbund = Val(Line)

                    Case "[Species Abundance Definitions]"
                        ' Reset again so the count covers only the rows read in this section,
                        ' whatever the start of the method set.
                        NumTaxAbundDefs = 0 'The number of standard or user-defined Rel. Abund assignments... would includes AC, A, etc.

                        ' Ten grid rows are created up front to match the most rows the loop can
                        ' read; unused rows stay empty.
                        frmSetup.dgvSetupTaxAbunds.RowCount = 10

                        For i As Integer = 0 To 9

                            Line = sr.ReadLine()

                            ' The table ends after ten rows or at a line whose first character is
                            ' "[" or a space, whichever comes first.
                            If Line.Substring(0, 1) = "[" Or Trim(Line.Substring(0, 1)) = "" Then
                                Exit For
                            End If

                            ' Each row is fixed width: 14-character fields starting at columns 1,
                            ' 15, 29 and 43, then a 3-character symbol at 57; the first field is
                            ' stored without trimming, so its padding is kept.
                            TaxRelAbund(i) = Line.Substring(0, 14)
                            frmSetup.dgvSetupTaxAbunds.Rows(i).Cells(0).Value = TaxRelAbund(i)
                            ' Example: a row with "A" in columns 1 to 14, "20" in 15 to 28, "10"
                            ' in 29 to 42, "49" in 43 to 56 and "A" at 57 gives number 20, low 10,
                            ' high 49 and symbol "A".
                            TaxAbundNum(i) = Val(Trim(Mid(Line, 14 + 1, 14)))
                            frmSetup.dgvSetupTaxAbunds.Rows(i).Cells(1).Value = TaxAbundNum(i)
                            TaxLo(i) = Val(Trim(Mid(Line, 28 + 1, 14)))
                            frmSetup.dgvSetupTaxAbunds.Rows(i).Cells(2).Value = TaxLo(i)
                            TaxHi(i) = Val(Trim(Mid(Line, 42 + 1, 14)))
                            frmSetup.dgvSetupTaxAbunds.Rows(i).Cells(3).Value = TaxHi(i)
                            TaxAbundSymb(i) = Trim(Mid(Line, 56 + 1, 3))
                            frmSetup.dgvSetupTaxAbunds.Rows(i).Cells(4).Value = TaxAbundSymb(i)


                            ' The count equals the rows actually filled, which is the number of
                            ' leading entries in the Tax arrays that are valid.
                            NumTaxAbundDefs = NumTaxAbundDefs + 1


                        Next

                    Case "[Bathymetry Definitions]"



                        ' The section holds two blocks of 12 lines, first the bathymetry values
                        ' and then their descriptions, matched by position into grid columns 0 and
                        ' 1.
                        frmSetup.dgvBath.RowCount = 12

                        For i As Integer = 0 To 11
                            Line = sr.ReadLine()
                            ' A blank line is skipped but still uses up its row index, so row
                            ' positions follow line positions within each block.
                            If Trim(Line) <> "" Then
                                If Line.Substring(0, 1) = "[" Then Exit For
                                frmSetup.dgvBath.Rows(i).Cells(0).Value = Line
                                BathNum(i) = Line
                            End If
                        Next

                        ' The second block is read right after the first, so the first block must
                        ' hold exactly 12 lines for descriptions to line up with their values.
                        For i As Integer = 0 To 11
                            Line = sr.ReadLine()
                            If Trim(Line) <> "" Then
                                If Line.Substring(0, 1) = "[" Then Exit For
                                frmSetup.dgvBath.Rows(i).Cells(1).Value = Line
                                BathDescription(i) = Line
                            End If
                        Next

                    Case "[Remember Bathymetry Checked]"
                        Line = sr.ReadLine()
                        ' Assigning the text to a Boolean property requires text such as "True" or
                        ' "False"; anything else raises a conversion error that ends the load in
                        ' ErrHandler.
                        chkRememberBath.Checked = Line

                    Case "[Current Number of Columns]"
                        Line = sr.ReadLine()
                        NumGridCols = Val(Line)
                        ' Val of a missing or non-numeric line is 0, so any value below 2 falls
                        ' back to 10 columns.
                        If NumGridCols < 2 Then NumGridCols = 10
                        DataGridMiniDict.ColumnCount = NumGridCols
                    Case "[Current Number of Rows]"
                        Line = sr.ReadLine()
                        NumGridRows = Val(Line)
                        ' Row counts below 2 fall back to 20; the settings text box shows the
                        ' count after this floor.
                        If NumGridRows < 2 Then NumGridRows = 20

                        DataGridMiniDict.RowCount = NumGridRows

                        frmGridSettings.txtNumRows.Text = NumGridRows


                    Case "[Grid Cell Sizes]"
                        Line = sr.ReadLine()
                        ' The section holds three lines in order: taxon column width, count column
                        ' width and row height.
                        CurrentTaxonColWidth = Val(Line)
                        ' A width of 0 or less, including non-numeric text, falls back to 100.
                        If CurrentTaxonColWidth <= 0 Then CurrentTaxonColWidth = 100


                        Line = sr.ReadLine()
                        CurrentCountColWidth = Val(Line)

                        ' The text box receives the stored count width before the floor of 40
                        ' below, so a stored 0 shows as 0 while 40 is used.
                        frmGridSettings.txtCountColWidth.Text = CurrentCountColWidth


                        If CurrentCountColWidth <= 1 Then CurrentCountColWidth = 40

                        Line = sr.ReadLine()
                        CurrentRowHeight = Val(Line)
                        ' A row height of 0 or less falls back to 75.
                        If CurrentRowHeight <= 0 Then CurrentRowHeight = 75

                    Case "[MiniDictBoldChecked]"
                        Line = sr.ReadLine()

                        ' Only TRUE or FALSE, ignoring case and spaces, changes the checkbox;
                        ' other text leaves it as it was.
                        If Trim(UCase(Line)) = "FALSE" Then frmGridSettings.chkBold.Checked = False

                        If Trim(UCase(Line)) = "TRUE" Then frmGridSettings.chkBold.Checked = True

                    Case "[Full_Abbrev_Mode]"

                        Line = sr.ReadLine()
                        Full_Abbrev_Mode = Line
                        ' The comparison is exact and case sensitive, so only "FULLNAME" selects
                        ' full names and every other value, including "FullName", selects
                        ' abbreviations.
                        If Line = "FULLNAME" Then
                            frmGridSettings.radioFullName.Checked = True
                        Else
                            frmGridSettings.radioAbbrev.Checked = True
                        End If

                    Case "[Master Dict Column Sizes]"


                        ' The master dictionary grid is built first, then the next five lines set
                        ' the widths of columns 0 to 4 in order.
                        CreateMasterDictGrid()
                        Line = sr.ReadLine()
                        ' Each width has its own floor, 100, 50, 25, 50 and 50; e.g. a blank line
                        ' gives Val 0 and becomes 100 for the first column, while "150" is kept.
                        If Val(Line) < 100 Then Line = "100"
                        DataGridMastDict.Columns.Item(0).Width = Val(Line)

                        Line = sr.ReadLine()
                        If Val(Line) < 50 Then Line = "50"
                        DataGridMastDict.Columns.Item(1).Width = Val(Line)

                        Line = sr.ReadLine()
                        If Val(Line) < 25 Then Line = "25"
                        DataGridMastDict.Columns.Item(2).Width = Val(Line)

                        Line = sr.ReadLine()
                        If Val(Line) < 50 Then Line = "50"
                        DataGridMastDict.Columns.Item(3).Width = Val(Line)

                        Line = sr.ReadLine()
                        If Val(Line) < 50 Then Line = "50"
                        DataGridMastDict.Columns.Item(4).Width = Val(Line)

                    Case "[Master Dict RowHeader Sizes]"
                        Line = sr.ReadLine()

                        ' Row header widths below 5 are raised to 5.
                        If Val(Line) < 5 Then Line = "5"

                        DataGridMastDict.RowHeadersWidth = Val(Line)

                    Case "[mnuAutoExpand]"
                        Line = sr.ReadLine()
                        ' The value is upper-cased but not trimmed here, so " TRUE" with spaces
                        ' counts as false, unlike sections that use Trim.
                        If UCase(Line) = "TRUE" Then
                            mnuAutoExpand.Checked = True
                            AutoExpand = True
                        Else
                            AutoExpand = False
                            mnuAutoExpand.Checked = False
                        End If

                    Case "[mnuCheckMasterIntegrity]"
                        Line = sr.ReadLine()
                        If UCase(Line) = "TRUE" Then
                            mnuCheckMasterIntegrity.Checked = True
                        Else
                            mnuCheckMasterIntegrity.Checked = False
                        End If
                    Case "[Remember Access. Lithology Checked]"
                        Line = sr.ReadLine()
                        ' As with the bathymetry flag, the text must convert to a Boolean or the
                        ' load stops in ErrHandler.
                        chkRememberAccessLith.Checked = Line
                    Case "[Remember Lithology Checked]"
                        Line = sr.ReadLine()
                        chkRememberLith.Checked = Line
                    Case "[Remember Lithology]"

                        Line = sr.ReadLine()

                        ' Both the lithology form's checkbox and Form1's checkbox are set from the
                        ' same value, so this section overrides any earlier [Remember Lithology
                        ' Checked] value for chkRememberLith.
                        If Trim(UCase(Line)) = "TRUE" Then

                            frmLithology.chkRemember.Checked = True
                            chkRememberLith.Checked = True
                        Else
                            frmLithology.chkRemember.Checked = False
                            chkRememberLith.Checked = False
                        End If

                    Case "[Lithology]"

                        ' Ten lines follow, one per lithology slot, each copied to the matching
                        ' Setup text box and lithology label.
                        Line = sr.ReadLine
                        frmSetup.txtLith1.Text = Line
                        frmLithology.lblLith1.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith2.Text = Line
                        frmLithology.lblLith2.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith3.Text = Line
                        frmLithology.lblLith3.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith4.Text = Line
                        frmLithology.lblLith4.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith5.Text = Line
                        frmLithology.lblLith5.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith6.Text = Line
                        frmLithology.lblLith6.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith7.Text = Line
                        frmLithology.lblLith7.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith8.Text = Line
                        frmLithology.lblLith8.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith9.Text = Line
                        frmLithology.lblLith9.Text = Line

                        Line = sr.ReadLine
                        frmSetup.txtLith10.Text = Line
                        frmLithology.lblLith10.Text = Line


                    Case "[Sample Types]"
                        ' Six lines follow, one per sample type slot; each goes to
                        ' SampleTypeArray, the Setup text box, the combo and a radio button whose
                        ' text is trimmed for later matching.
                        Line = sr.ReadLine
                        SampleTypeArray(0) = Line
                        frmSetup.txtSampleType0.Text = Line
                        cboSampleType2.Items.Add(Line)
                        frmSampAttribs.radSampType0.Text = Trim(Line)
                        Line = sr.ReadLine
                        frmSetup.txtSampleType1.Text = Line
                        SampleTypeArray(1) = Line
                        cboSampleType2.Items.Add(Line)
                        frmSampAttribs.radSampType1.Text = Trim(Line)
                        Line = sr.ReadLine
                        SampleTypeArray(2) = Line
                        frmSetup.txtSampleType2.Text = Line
                        cboSampleType2.Items.Add(Line)
                        frmSampAttribs.radSampType2.Text = Trim(Line)

                        Line = sr.ReadLine
                        SampleTypeArray(3) = Line
                        frmSetup.txtSampleType3.Text = Line
                        cboSampleType2.Items.Add(Line)
                        frmSampAttribs.radSampType3.Text = Trim(Line)

                        Line = sr.ReadLine
                        SampleTypeArray(4) = Line
                        frmSetup.txtSampleType4.Text = Line
                        cboSampleType2.Items.Add(Line)
                        frmSampAttribs.radSampType4.Text = Trim(Line)

                        Line = sr.ReadLine
                        SampleTypeArray(5) = Line
                        frmSetup.txtSampleType5.Text = Line
                        cboSampleType2.Items.Add(Line)
                        frmSampAttribs.radSampType5.Text = Trim(Line)

                        ' A single-space item is appended after the six so the combo also offers a
                        ' blank choice; items are appended, not replaced.
                        cboSampleType2.Items.Add(" ")

                    Case "[Current Sample Type]"
                        Line = sr.ReadLine
                        frmNewSample.cboSampleTypes.Text = Line
                        cboSampleType2.Text = Line
                        SampType = Trim(Line)

                        ' The current type is matched against the trimmed radio texts set by
                        ' [Sample Types], so that section must come earlier; the first matching
                        ' radio wins, and with no match all six are cleared.
                        Select Case Trim(Line)

                            Case Trim(frmSampAttribs.radSampType0.Text)
                                frmSampAttribs.radSampType0.Checked = True
                            Case Trim(frmSampAttribs.radSampType1.Text)
                                frmSampAttribs.radSampType1.Checked = True
                            Case Trim(frmSampAttribs.radSampType2.Text)
                                frmSampAttribs.radSampType2.Checked = True
                            Case Trim(frmSampAttribs.radSampType3.Text)
                                frmSampAttribs.radSampType3.Checked = True
                            Case Trim(frmSampAttribs.radSampType4.Text)
                                frmSampAttribs.radSampType4.Checked = True
                            Case Trim(frmSampAttribs.radSampType5.Text)
                                frmSampAttribs.radSampType5.Checked = True
                            Case Else
                                frmSampAttribs.radSampType0.Checked = False
                                frmSampAttribs.radSampType1.Checked = False
                                frmSampAttribs.radSampType2.Checked = False
                                frmSampAttribs.radSampType3.Checked = False
                                frmSampAttribs.radSampType4.Checked = False
                                frmSampAttribs.radSampType5.Checked = False
                        End Select

                    Case "[Remember Sample Type Checked]"
                        Line = sr.ReadLine
                        ' SampType here is the value set by [Current Sample Type], so that section
                        ' must come first for the Else branch to restore it; FALSE clears the type
                        ' in both combos and in SampType.
                        If UCase(Trim(Line)) = "FALSE" Then
                            frmNewSample.cboSampleTypes.Text = ""
                            cboSampleType2.Text = ""
                            SampType = ""
                            chkRemembSampType.Checked = False
                        Else
                            frmNewSample.cboSampleTypes.Text = SampType
                            cboSampleType2.Text = SampType
                        End If

                    Case "[Split Sample Checked]"
                        Line = sr.ReadLine
                        SplitSampleChecked = Line

                    Case "[Remember Sample Size Checked]"
                        Line = sr.ReadLine
                        ' The value must convert to a Boolean or the conversion error stops the
                        ' load.
                        chkRemembSampSize.Checked = Line

                    Case "[Sample Sizes]"
                        ' Six sample size lines follow, handled like the sample types, with a
                        ' blank item appended at the end.
                        Line = sr.ReadLine
                        SampleSizeArray(0) = Line
                        frmSetup.txtSampSize0.Text = Line
                        cboSampleSize2.Items.Add(Line)
                        frmSampAttribs.radSampSize0.Text = Trim(Line)
                        Line = sr.ReadLine
                        SampleSizeArray(1) = Line
                        frmSetup.txtSampSize1.Text = Line
                        cboSampleSize2.Items.Add(Line)
                        frmSampAttribs.radSampSize1.Text = Trim(Line)
                        Line = sr.ReadLine
                        SampleSizeArray(2) = Line
                        frmSetup.txtSampSize2.Text = Line
                        cboSampleSize2.Items.Add(Line)
                        frmSampAttribs.radSampSize2.Text = Trim(Line)

                        Line = sr.ReadLine
                        SampleSizeArray(3) = Line
                        frmSetup.txtSampSize3.Text = Line
                        cboSampleSize2.Items.Add(Line)
                        frmSampAttribs.radSampSize3.Text = Trim(Line)

                        Line = sr.ReadLine
                        SampleSizeArray(4) = Line
                        frmSetup.txtSampSize4.Text = Line
                        cboSampleSize2.Items.Add(Line)
                        frmSampAttribs.radSampSize4.Text = Trim(Line)

                        Line = sr.ReadLine
                        SampleSizeArray(5) = Line
                        frmSetup.txtSampSize5.Text = Line
                        cboSampleSize2.Items.Add(Line)
                        frmSampAttribs.radSampSize5.Text = Trim(Line)

                        cboSampleSize2.Items.Add(" ")

                    Case "[Current Sample Size]"
                        Line = sr.ReadLine
                        frmNewSample.cboSampleSize.Text = Line
                        cboSampleSize2.Text = Line
                        ' Unlike SampType, SampSize keeps the line untrimmed; only the radio
                        ' matching below uses the trimmed text.
                        SampSize = Line

                        ' Matching relies on the radio texts filled by [Sample Sizes] earlier in
                        ' the file; with no match all six radios are cleared.
                        Select Case Trim(Line)
                            Case Trim(frmSampAttribs.radSampSize0.Text)
                                frmSampAttribs.radSampSize0.Checked = True
                            Case Trim(frmSampAttribs.radSampSize1.Text)
                                frmSampAttribs.radSampSize1.Checked = True
                            Case Trim(frmSampAttribs.radSampSize2.Text)
                                frmSampAttribs.radSampSize2.Checked = True
                            Case Trim(frmSampAttribs.radSampSize3.Text)
                                frmSampAttribs.radSampSize3.Checked = True
                            Case Trim(frmSampAttribs.radSampSize4.Text)
                                frmSampAttribs.radSampSize4.Checked = True
                            Case Trim(frmSampAttribs.radSampSize5.Text)
                                frmSampAttribs.radSampSize5.Checked = True
                            Case Else
                                frmSampAttribs.radSampSize0.Checked = False
                                frmSampAttribs.radSampSize1.Checked = False
                                frmSampAttribs.radSampSize2.Checked = False
                                frmSampAttribs.radSampSize3.Checked = False
                                frmSampAttribs.radSampSize4.Checked = False
                                frmSampAttribs.radSampSize5.Checked = False
                        End Select

                    Case "[Remember Preservation Checked]"
                        Line = sr.ReadLine
                        ' The Boolean conversion applies here too, and the combo text is cleared
                        ' only for the exact text "False", which is case sensitive.
                        chkRemembPreservation.Checked = Line
                        If Line = "False" Then cboSamplePres.Text = ""

                    Case "[Sample Preservation]"
                        ' Six preservation lines follow; unlike types and sizes, they are not
                        ' stored in an array, only in the Setup boxes, combo and radio texts.
                        Line = sr.ReadLine
                        frmSetup.txtSamplePres0.Text = Line
                        cboSamplePres.Items.Add(Line)
                        frmSampAttribs.radSampPres0.Text = Trim(Line)

                        Line = sr.ReadLine
                        frmSetup.txtSamplePres1.Text = Line
                        cboSamplePres.Items.Add(Line)
                        frmSampAttribs.radSampPres1.Text = Trim(Line)

                        Line = sr.ReadLine
                        frmSetup.txtSamplePres2.Text = Line
                        cboSamplePres.Items.Add(Line)
                        frmSampAttribs.radSampPres2.Text = Trim(Line)

                        Line = sr.ReadLine
                        frmSetup.txtSamplePres3.Text = Line
                        cboSamplePres.Items.Add(Line)
                        frmSampAttribs.radSampPres3.Text = Trim(Line)

                        Line = sr.ReadLine
                        frmSetup.txtSamplePres4.Text = Line
                        cboSamplePres.Items.Add(Line)
                        frmSampAttribs.radSampPres4.Text = Trim(Line)

                        Line = sr.ReadLine
                        frmSetup.txtSamplePres5.Text = Line
                        cboSamplePres.Items.Add(Line)
                        frmSampAttribs.radSampPres5.Text = Trim(Line)

                        cboSamplePres.Items.Add(" ")

                    Case "[Current Sample Preservation]"
                        Line = sr.ReadLine
                        cboSamplePres.Text = Line
                        SampPres = Line
                        ' Matching uses the radio texts from [Sample Preservation], which must
                        ' come earlier; with no match all six radios are cleared.
                        Select Case Trim(Line)

                            Case Trim(frmSampAttribs.radSampPres0.Text)
                                frmSampAttribs.radSampPres0.Checked = True
                            Case Trim(frmSampAttribs.radSampPres1.Text)
                                frmSampAttribs.radSampPres1.Checked = True
                            Case Trim(frmSampAttribs.radSampPres2.Text)
                                frmSampAttribs.radSampPres2.Checked = True
                            Case Trim(frmSampAttribs.radSampPres3.Text)
                                frmSampAttribs.radSampPres3.Checked = True
                            Case Trim(frmSampAttribs.radSampPres4.Text)
                                frmSampAttribs.radSampPres4.Checked = True
                            Case Trim(frmSampAttribs.radSampPres5.Text)
                                frmSampAttribs.radSampPres5.Checked = True
                            Case Else
                                frmSampAttribs.radSampPres0.Checked = False
                                frmSampAttribs.radSampPres1.Checked = False
                                frmSampAttribs.radSampPres2.Checked = False
                                frmSampAttribs.radSampPres3.Checked = False
                                frmSampAttribs.radSampPres4.Checked = False
                                frmSampAttribs.radSampPres5.Checked = False

                        End Select


                    Case "[MiniDictFontSize]"
                        MiniDictFontSize = Val(sr.ReadLine())
                        ' Mini dictionary font sizes below 5 are raised to 5; no upper limit is
                        ' applied here.
                        If MiniDictFontSize < 5 Then MiniDictFontSize = 5
                    Case "[MasterDictFontSize]"
                        MasterDictFontSize = Val(sr.ReadLine())
                        ' Master dictionary font sizes above 50 become 50 and sizes below 5 become
                        ' 10, so a stored 3 gives 10, not 5.
                        If MasterDictFontSize > 50 Then MasterDictFontSize = 50
                        If MasterDictFontSize < 5 Then MasterDictFontSize = 10
                        ' The clamped size is applied at once as a regular Arial font to every
                        ' cell of the master dictionary grid.
                        DataGridMastDict.DefaultCellStyle.Font = New System.Drawing.Font("Arial", MasterDictFontSize, FontStyle.Regular)
                    Case "[BELDEZO Preservation Code]"
                        ' These three codes are copied straight into the export form's text boxes
                        ' without checking.
                        frmBELDEZO_DESC_export.txtPresCode.Text = sr.ReadLine()

                    Case "[BELDEZO Total Abund Code]"
                        frmBELDEZO_DESC_export.txtGrpAbundCode.Text = sr.ReadLine()

                    Case "[BELDEZO Taxon Abund Code]"
                        frmBELDEZO_DESC_export.txtBodyCode.Text = sr.ReadLine()

                    Case "[BELDEZO Sample Type]"

                        frmNewSample.cboBELDEZO_SampleType.Text = sr.ReadLine()
                        ' The shared value is copied from the combo after assignment, so it holds
                        ' whatever text the combo accepted.
                        BELDEZO_Samptype = frmNewSample.cboBELDEZO_SampleType.Text

                    Case "[BELDEZO Shipboard Database]"

                        Line = sr.ReadLine()
                        ' Only TRUE selects the shipboard database; any other text, including a
                        ' blank line, selects the internet option.
                        If Trim(UCase(Line)) = "TRUE" Then
                            frmSetup.radShipboard.Checked = True
                        Else
                            frmSetup.radInternet.Checked = True
                        End If

                    Case "[CountDisplayMode]"

                        Line = sr.ReadLine()
                        ' TRUE shows counts as numbers (NUMS); anything else shows symbols
                        ' (SYMBS).
                        If Trim(UCase(Line)) = "TRUE" Then
                            frmSetup.radCountDisplayNums.Checked = True
                            CountDisplayMode = "NUMS"
                        Else
                            frmSetup.radCountDisplaySymbs.Checked = True
                            CountDisplayMode = "SYMBS"
                        End If

                    Case "[FinalSampleView]"
                        Line = sr.ReadLine()
                        ' Only TRUE turns the final sample view on; any other text turns it off.
                        If Trim(UCase(Line)) = "TRUE" Then
                            frmSetup.chkFinalSampleView.Checked = True
                            ShowFinalSampleView = True
                        Else
                            frmSetup.chkFinalSampleView.Checked = False
                            ShowFinalSampleView = False
                        End If

                End Select
            Loop
        Else

            ' The missing-file path tells the user, then opens the Setup dialog modally so the
            ' settings can be entered.
            MsgBox("default.FIL is missing.  This file contains vital information such as the Current Project, Dictionaries, User Settings, etc.  Get this file from the ElnoNia Web Site or recreate it yourself in the Setup Menu.")

            frmSetup.Width = 915
            frmSetup.Height = 600
            frmSetup.Text = "BugWin 2016 Setup"

            frmSetup.ShowDialog()
            ' The flag is cleared only after the modal Setup dialog closes, and Exit Sub skips the
            ' ClientType default and the reader close below, since no reader was opened.
            In_LoadDefaults = False
            Exit Sub

        End If

        ' If no [Client Type] section set ClientType and it was blank beforehand, the client type
        ' falls back to INDUSTRY.
        If Trim(ClientType) = "" Then ClientType = "INDUSTRY"

        In_LoadDefaults = False
        ' The reader is closed only after every line has been processed.
        sr.Close()
        Exit Sub

ErrHandler:

        ' sr is tested first because the error may have come before the reader was opened.
        If sr IsNot Nothing Then sr.Close()
        ' The message shows both the numeric error code and its text from ErrorToString.
        MsgBox("Error loading defaults from default.fil . " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

End Class
