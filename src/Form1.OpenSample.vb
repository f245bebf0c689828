' Loads one sample's block from the project data file into the form's fields and the Fossil array,
' and also scans the whole file to build a taxon list and a sample-by-taxon count matrix. The file
' is read line by line. A line starting with "@" opens a sample block, a line starting with "."
' ends it, and fossil lines starting with "=" or "-" carry a name, a relative abundance and a
' count in fixed columns. GetSpecs must run before GetMatrix, because GetMatrix fills columns only
' for names already in SpecList, up to NumSpec. Each reader opens its own StreamReader on
' BugWinDir\Project and closes it on both the normal and the error path.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the current sample with the one named in CBO_Samp. It scans for the "@" header
    ''' whose trimmed text equals CBO_Samp exactly, with case counting, then reads the following
    ''' lines until a "." line or the end of the file. Each line is dispatched by its
    ''' case-insensitive prefix to a form field, a shared variable or the Fossil array. If no header
    ''' matches, the file is read to its end and no sample fields are loaded.
    ''' </summary>
    Sub OpenExistingSample()
        On Error GoTo ErrorHandler
        Dim FootnoteRow As Integer
        Dim InputLine As String
        Dim TempString As String
        Dim LithCtr As Integer
        Dim SearchLoc As Integer
        Dim commacount As Integer
        Dim OneLith As String
        Dim lithname As String
        Dim lithpercent As String
        Dim percent As Integer
        Dim InputFile As System.IO.StreamReader
        TempString = ""

        FootnoteRow = 0

        ' The open sample is saved before any of its fields can be overwritten by the lines read
        ' below. This runs even when no new sample name is selected.
        If Trim(SampleID) <> "" Then CloseSaveCurrentSample()


        statlblSample.Text = "Sample: " & CBO_Samp
        If Trim(CBO_Samp) = "" Then
            Exit Sub
        Else
            lblCurrentSample.Focus()
            InputFile = New System.IO.StreamReader(BugWinDir & "\" & Project)

            Do While InputFile.Peek <> -1
                InputLine = InputFile.ReadLine()
                If Trim(InputLine) <> "" Then
                    InputLine = InputLine & Space(34)
                    ' SampleID is set at every "@" header, not just the wanted one, so after an
                    ' unsuccessful search it holds the last header in the file.
                    If InputLine.Substring(0, 1) = "@" Then
                        TempString = (Trim(Mid(InputLine, 2, 100)))
                        SampleID = TempString
                    End If
                    lblCurrentSample.Text = SampleID
                    ' Once the wanted header is found, control stays in the Processline loop below
                    ' and never returns to the outer Do loop. It leaves only through the "."
                    ' branch or the error handler.
                    If TempString = CBO_Samp Then
'========================================================================================================================================
'If here, you are dealing with a line with bug data information somewhere between @sample and !sample
'========================================================================================================================================
Processline:
                        InputLine = InputFile.ReadLine()
                        ' Reaching the end of the file inside the sample is treated like the "."
                        ' terminator, so the sample still finishes loading.
                        If InputLine Is Nothing Then InputLine = "."
                        ' Padding every line to at least 61 characters keeps the Substring prefix
                        ' tests below (up to 28 characters) and the fixed-column fossil reads (up
                        ' to column 49) from running past the end of a short line.
                        InputLine = InputLine & Space(61)
                        If InputLine.Substring(0, 1) = "." Then
                            Timer1.Enabled = True
                            InputFile.Close()
                            ' The mini dictionary and the grid are refreshed only here, after
                            ' every line of the sample has been read into the Fossil array and the
                            ' fields.
                            LoadMiniDict()
                            UpdateDataGridCurrentSamp()
                            Exit Sub
                        ElseIf InputLine.Substring(0, 1) = "!" Then
                            txtBiostrat.Text = Trim(Mid(InputLine, 2))
                        ElseIf UCase(InputLine.Substring(0, 4)) = "CONF" Then
                            ' Text is taken from the 12th character on, so an 11-character label
                            ' such as "Confidence:" is dropped.
                            cmbConfidence.Text = Trim(Mid(InputLine, 12))

                        ElseIf UCase(InputLine.Substring(0, 9)) = "SEQUENCE:" Then
                            txtSequence.Text = Trim(Mid(InputLine, 10))

                        ElseIf UCase(InputLine.Substring(0, 7)) = "PALEONT" Then

                        ElseIf UCase(InputLine.Substring(0, 6)) = "TOTAL " Then

                        ElseIf UCase(InputLine.Substring(0, 7)) = "# TOTAL" Then

                        ElseIf UCase(InputLine.Substring(0, 18)) = "BELDEZO SAMPLE ID:" Then
                            ' This label and the ones below are compared after UCase, so they
                            ' match in any letter case. Each value starts at the character right
                            ' after its label.
                            TempString = Trim(Mid(InputLine, 19, 100))
                            BELDEZO_Sample_ID = TempString
                        ElseIf UCase(InputLine.Substring(0, 17)) = "BELDEZO TOP [CM]:" Then
                            frmNewSample.txtBELDEZO_Top_cm.Text = Mid(InputLine, 18)
                            BELDEZO_Top_cm = Mid(InputLine, 18)
                        ElseIf UCase(InputLine.Substring(0, 20)) = "BELDEZO BOTTOM [CM]:" Then
                            frmNewSample.txtBELDEZO_Bottom_cm.Text = Mid(InputLine, 21)
                            BELDEZO_Bottom_cm = Mid(InputLine, 21)
                        ElseIf UCase(InputLine.Substring(0, 22)) = "BELDEZO TOP DEPTH [M]:" Then
                            frmNewSample.txtIOPD_TopDepth_m.Text = Mid(InputLine, 23)
                            BELDEZO_Top_Depth_m = Mid(InputLine, 23)
                        ElseIf UCase(InputLine.Substring(0, 25)) = "BELDEZO BOTTOM DEPTH [M]:" Then
                            frmNewSample.txtIOPD_BottomDepth_m.Text = Mid(InputLine, 26)
                            BELDEZO_Bottom_Depth_m = Mid(InputLine, 26)
                        ElseIf UCase(InputLine.Substring(0, 18)) = "BELDEZO ZONE NAME:" Then
                            frmBiostratComments.txtZoneName.Text = Mid(InputLine, 19)
                            BELDEZO_Zone_Name = Mid(InputLine, 19)
                        ElseIf UCase(InputLine.Substring(0, 26)) = "BELDEZO ZONE NAME (SHORT):" Then
                            frmBiostratComments.cboZone_Short.Text = Mid(InputLine, 27)
                            BELDEZO_Zone_Name_Short = Mid(InputLine, 27)
                        ElseIf UCase(InputLine.Substring(0, 19)) = "BELDEZO DATUM NAME:" Then
                            frmBiostratComments.txtDatumName.Text = Mid(InputLine, 20)
                            BELDEZO_Datum_Name = Mid(InputLine, 20)
                        ElseIf UCase(InputLine.Substring(0, 28)) = "BELDEZO GENUS SPECIES UPPER:" Then
                            BELDEZO_Genus_Species_Upper = Trim(Mid(InputLine, 29))
                            frmBiostratComments.txtGenusSpeciesUpper.Text = BELDEZO_Genus_Species_Upper
                        ElseIf UCase(InputLine.Substring(0, 28)) = "BELDEZO GENUS SPECIES LOWER:" Then
                            BELDEZO_Genus_Species_Lower = Trim(Mid(InputLine, 29))
                            frmBiostratComments.txtGenusSpeciesLower.Text = BELDEZO_Genus_Species_Lower
                        ElseIf UCase(InputLine.Substring(0, 25)) = "BELDEZO BIOSTRAT COMMENT:" Then
                            BELDEZO_BiostratComments = Trim(Mid(InputLine, 26))
                            frmBiostratComments.txtBELDEZO_BiostratComments.Text = BELDEZO_BiostratComments

                        ElseIf UCase(InputLine.Substring(0, 4)) = "AGE:" Then
                            frmBiostratComments.txtAge.Text = Mid(InputLine, 5)
                            Age = Mid(InputLine, 5)
                            txtAge.Text = Age
                        ElseIf UCase(InputLine.Substring(0, 5)) = "ZONE:" Then
                            frmBiostratComments.txtZone.Text = Trim(Mid(InputLine, 6))
                            txtZone.Text = Trim(Mid(InputLine, 6))
                            Zone = Trim(Mid(InputLine, 6))
                        ElseIf UCase(InputLine.Substring(0, 6)) = "EVENT:" Then
                            frmBiostratComments.txtEvent.Text = Trim(Mid(InputLine, 7))
                            txtEvent.Text = Trim(Mid(InputLine, 7))
                            BioEvent = Trim(Mid(InputLine, 7))
                        ElseIf UCase(InputLine.Substring(0, 3)) = "MA:" Then
                            frmBiostratComments.txtMa.Text = Mid(InputLine, 4)
                            Ma = Mid(InputLine, 4)
                            txtMa.Text = Ma
                        ElseIf UCase(InputLine.Substring(0, 10)) = "FORMATION:" Then
                            frmBiostratComments.txtFormation.Text = Trim(Mid(InputLine, 11))
                            Formation = Trim(Mid(InputLine, 11))

                        ElseIf UCase(InputLine.Substring(0, 5)) = "TIME:" Then
                            ' Splits at two colons. For "Time: 5:30", the text after the first
                            ' colon is " 5:30", and the second colon is then at position 3, so
                            ' MinuteCount is 5 and SecondCount is 30. A value without a second
                            ' colon gives Substring a length of -1, which raises an error handled
                            ' by ErrorHandler.
                            SearchLoc = InStr(InputLine, ":")
                            InputLine = Mid(InputLine, SearchLoc + 1)
                            SearchLoc = InStr(InputLine, ":")
                            MinuteCount = CSng(InputLine.Substring(0, SearchLoc - 1))
                            SecondCount = CInt(Mid(InputLine, SearchLoc + 1))

                        ElseIf UCase(InputLine.Substring(0, 6)) = "SECOND" Then
                            ' Everything after the first colon becomes the comment, so any colons
                            ' inside the comment text are kept.
                            SearchLoc = InStr(InputLine, ":")
                            txtSecondaryComment.Text = Trim(Mid(InputLine, SearchLoc + 1))

                        ElseIf UCase(InputLine.Substring(0, 12)) = "SAMPLE TYPE:" Then
                            SearchLoc = InStr(InputLine, ":")
                            cboSampleType2.Text = Mid(InputLine, SearchLoc + 1)
                            SampType = Trim(Mid(InputLine, SearchLoc + 1))
                            frmNewSample.cboSampleTypes.Text = Mid(InputLine, SearchLoc + 1)
                        ElseIf UCase(InputLine.Substring(0, 12)) = "SAMPLE SIZE:" Then
                            SearchLoc = InStr(InputLine, ":")
                            cboSampleSize2.Text = Mid(InputLine, SearchLoc + 1)
                            SampSize = Trim(Mid(InputLine, SearchLoc + 1))
                            frmNewSample.cboSampleSize.Text = Mid(InputLine, SearchLoc + 1)

                        ElseIf UCase(InputLine.Substring(0, 20)) = "SAMPLE PRESERVATION:" Then
                            SearchLoc = InStr(InputLine, ":")
                            cboSamplePres.Text = Mid(InputLine, SearchLoc + 1)

                        ElseIf UCase(InputLine.Substring(0, 13)) = "SCALE FACTOR:" Then
                            SearchLoc = InStr(InputLine, ":")
                            frmSampAttribs.txtScaleFactor.Text = Mid(InputLine, SearchLoc + 1)
                            ScaleFactor = Trim(Mid(InputLine, SearchLoc + 1))

                        ElseIf UCase(InputLine.Substring(0, 11)) = "BATHYMETRY:" Then
                            ' Split at the first "-" as frmBathymetry does: "Bathymetry: 3 - Shelf"
                            ' gives 3 and Shelf.
                            SearchLoc = InStr(InputLine, "-")
                            CurrentBathNum = Trim(Mid(InputLine, 12, SearchLoc - 12))
                            CurrentBathDescription = Trim(Mid(InputLine, SearchLoc + 1))
                            txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
                        ElseIf UCase(InputLine.Substring(0, 27)) = "IMPORTANT FIRST OCCURRENCE:" Then
                            ' Each entry goes into the first slot still holding Nothing, so
                            ' entries fill in file order and rely on unused slots being Nothing.
                            ' When no slot is free, IndexOf returns -1 and the assignment raises
                            ' an error handled by ErrorHandler.
                            ImpFirstOcc(System.Array.IndexOf(ImpFirstOcc, Nothing)) = Trim(Mid(InputLine, 28))
                        ElseIf UCase(InputLine.Substring(0, 25)) = "SIGNIFICANT REOCCURRENCE:" Then
                            SignifReocc(System.Array.IndexOf(SignifReocc, Nothing)) = Trim(Mid(InputLine, 26))

                        ElseIf InputLine.Substring(0, 1) = "*" Then
                            ' Each "*" line adds a grid row and fills the row at index
                            ' FootnoteRow, which counts this sample's footnotes from 0.
                            dgvFootnotes.RowCount = dgvFootnotes.RowCount + 1
                            dgvFootnotes.Rows(FootnoteRow).Cells(0).Value = Trim(Mid(InputLine, 2))
                            FootnoteRow = FootnoteRow + 1

                        Else
                            If InputLine.Substring(0, 1) = "$" Then
                                ' Example: "$Lithology: 60% Clay, 40% Sand," leaves " 60% Clay,
                                ' 40% Sand," plus padding in TempString. Each pass cuts off the
                                ' text up to the next comma, so any text after the last comma is
                                ' never parsed.
                                LithCtr = 0
                                SearchLoc = InStr(InputLine, ":")
                                TempString = Mid(InputLine, SearchLoc + 1)
                                txtSampleLith.Text = TempString
Get_Next_Lith:  'This loop divides line of input into individual lithologies with percents per lith.
                                LithCtr = LithCtr + 1
                                commacount = InStr(TempString, ",")

                                ' With no comma left, this line is finished and the next line of
                                ' the sample is read.
                                If commacount = 0 Then
                                    GoTo Processline
                                End If

                                OneLith = TempString.Substring(0, commacount - 1)
                                TempString = Mid(TempString, commacount + 1)

                                ' Trace for " 60% Clay": the trimmed item "60% Clay" has its space
                                ' at 4, and the first 4 characters of the untrimmed item are "
                                ' 60%". The "%" is at position 4, so lithpercent becomes "60" and
                                ' lithname becomes "Clay". An item with no "%" in that prefix
                                ' stops the line's lithology parsing by jumping to newsample.
                                SearchLoc = InStr(Trim(OneLith), " ")
                                lithpercent = OneLith.Substring(0, SearchLoc)
                                percent = InStr(lithpercent, "%")
                                If percent = 0 Then GoTo newsample
                                lithpercent = Trim(lithpercent.Substring(0, percent - 1))

                                lithname = Trim(Mid(OneLith, SearchLoc + 1))


                                ' LithCtr numbers the items from 1. Only the first ten have slots
                                ' on frmLithology; later items are still parsed but not shown.
                                Select Case LithCtr
                                    Case 1
                                        frmLithology.lblLith1.Text = lithname
                                        frmLithology.txtLith1.Text = lithpercent
                                    Case 2
                                        frmLithology.lblLith2.Text = lithname
                                        frmLithology.txtLith2.Text = lithpercent
                                    Case 3
                                        frmLithology.lblLith3.Text = lithname
                                        frmLithology.txtLith3.Text = lithpercent
                                    Case 4
                                        frmLithology.lblLith4.Text = lithname
                                        frmLithology.txtLith4.Text = lithpercent
                                    Case 5
                                        frmLithology.lblLith5.Text = lithname
                                        frmLithology.txtLith5.Text = lithpercent
                                    Case 6
                                        frmLithology.lblLith6.Text = lithname
                                        frmLithology.txtLith6.Text = lithpercent
                                    Case 7
                                        frmLithology.lblLith7.Text = lithname
                                        frmLithology.txtLith7.Text = lithpercent
                                    Case 8
                                        frmLithology.lblLith8.Text = lithname
                                        frmLithology.txtLith8.Text = lithpercent
                                    Case 9
                                        frmLithology.lblLith9.Text = lithname
                                        frmLithology.txtLith9.Text = lithpercent
                                    Case 10
                                        frmLithology.lblLith10.Text = lithname
                                        frmLithology.txtLith10.Text = lithpercent
                                End Select
                                GoTo Get_Next_Lith  'Back up to next lith
                            End If
newsample:
                            ' Reached by lines that match none of the prefixes and by a "$" line
                            ' with an item lacking a percent. The "Lithologic Accessories:" test
                            ' is case-sensitive and can match anywhere in the line.
                            SearchLoc = InStr(InputLine, "Lithologic Accessories:")
                            If SearchLoc <> 0 Then
                                SearchLoc = InStr(InputLine, ":")
                                frmLithology.txtLithAccessories.Text = Trim(Mid(InputLine, SearchLoc + 1))
                                txtAccessLith.Text = Trim(Mid(InputLine, SearchLoc + 1))
                                GoTo Processline
                            End If

                            If InputLine.Substring(0, 1) <> "=" And InputLine.Substring(0, 1) <> "-" Then GoTo Processline 'if line doesn't start with = or -, you're not processing fossil or sediment data
                            ' Fossil lines use fixed columns: the name in characters 2 to 33, the
                            ' relative abundance in 34 to 43, and the count in 45 to 49.
                            Dim Name1 As String = Trim(Mid(InputLine, 2, 32))
                            Dim Abun As String = Trim(Mid(InputLine, 34, 10))

                            InputLine = Mid(InputLine, 45, 5)
                            ' Val gives 0 for non-numeric text, so "?" and "+" are then mapped to
                            ' the markers -1 and -2.
                            Dim TempCount As Integer = Val(InputLine)

                            If Trim(InputLine) = "?" Then TempCount = -1
                            If Trim(InputLine) = "+" Then TempCount = -2

                            Dim Counter3 = 0
                            ' Linear search of the first NumInMast Fossil entries, comparing
                            ' exactly and case-sensitively against the trimmed SpecName. The first
                            ' match takes the count and the abundance, and the next line is read.
                            Do Until Counter3 >= (NumInMast)
                                If Name1 = Trim(Fossil(Counter3).SpecName) Then
                                    Fossil(Counter3).BugCount = TempCount
                                    Fossil(Counter3).BugRelAbund = Abun
                                    GoTo Processline
                                End If
                                ' The warning fires only after the last entry has failed to match.
                                ' When NumInMast is 0 the loop body never runs, and the line is
                                ' dropped without a warning.
                                If Counter3 = (NumInMast - 1) Then
                                    MsgBox("WARNING: " & Name1 & " is in your current sample but NOT in your Master Dictionary.  The count (" & TempCount & ") will be lost.  One option is to abort this sample, add this taxon to the Master Dictionary, then reopen the sample.")
                                End If
                                Counter3 += 1
                            Loop
                        End If
                        GoTo Processline
                    End If
                End If
            Loop
        End If
        ' Reached only when no header matched CBO_Samp and the file has been read to its end.
        FootnoteRow = 0
        InputFile.Close()
        Exit Sub
ErrorHandler:
        ' InputFile is still Nothing when the failure happened before the file was opened, hence
        ' the check.
        If InputFile IsNot Nothing Then InputFile.Close()
        MsgBox("Error opening existing sample. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    ''' <summary>
    ''' Collects every distinct taxon name from the fossil lines of all samples into SpecList, after
    ''' two fixed entries: "Depth1,Depth2" at 0 and "Paleont" at 1. NumSpec ends as the index of the
    ''' last filled entry, not as a count. Names are the raw field from characters 2 to 33, kept
    ''' untrimmed, so names that differ only in spacing are listed separately.
    ''' </summary>
    Sub GetSpecs()
        'See if a taxon is already listed in the bug list array
        On Error GoTo ErrorHandler
        Dim InputLine As String
        Dim Counter As Integer
        Dim Name1 As String
        NumSpec = 0
        SpecList(0) = "Depth1,Depth2"
        SpecList(1) = "Paleont"
        NumSpec = 1
        Dim InputFile = New System.IO.StreamReader(BugWinDir & "\" & Project)
        Do While InputFile.Peek <> -1
            InputLine = InputFile.ReadLine()
            If Trim(InputLine) <> "" Then
                If InputLine.Substring(0, 1) = "=" Or InputLine.Substring(0, 1) = "-" Then
                    Name1 = Mid(InputLine, 2, 32)
                    ' The loop bound is fixed when the loop starts, so appending a name at the
                    ' last index ends the loop instead of comparing the new entry with itself.
                    For Counter = 0 To NumSpec
                        If Name1 = SpecList(Counter) Then Exit For
                        If Counter = NumSpec Then
                            NumSpec += 1
                            SpecList(NumSpec) = Name1
                        End If
                    Next
                End If
            End If
        Loop
        InputFile.Close()
        Exit Sub
ErrorHandler:
        If InputFile IsNot Nothing Then InputFile.Close()
        MsgBox("Error getting list of bugs from data file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Builds SampleDatArray with one row per "@" header, numbered from 1 in file order, and one
    ''' column per SpecList index. Column 1 holds the text after the colon of a "Paleont" line, and
    ''' columns 2 to NumSpec hold the trimmed count text of taxa found in SpecList; other taxa are
    ''' skipped. ReDim without Preserve clears both arrays on each call, and a 1501st sample raises
    ''' an error handled by ErrorHandler.
    ''' </summary>
    Sub GetMatrix()
        On Error GoTo ErrorHandler
        Dim Counter2 As Integer
        Dim InputLine As String
        Dim Name1 As String
        Dim BugCount As String
        Dim temp As Integer

        Dim file As Integer = FreeFile()
        NumSamp = 0
        ReDim SampleDatArray(1500, 1500)
        Dim InputFile = New System.IO.StreamReader(BugWinDir & "\" & Project)

        ReDim SampleList(1500)

        Do While InputFile.Peek <> -1
            InputLine = InputFile.ReadLine()
            If Trim(InputLine) <> "" Then
                If InputLine.Substring(0, 1) = "@" Then
                    ' Turns the header into comma-separated text: "@100-110" becomes "100,110". A
                    ' header without "-" gets a trailing comma, so "@Core5" becomes "Core5,".
                    ' Every "-" is replaced, not only the first.
                    temp = InStr(InputLine, "-")
                    If temp = 0 Then
                        InputLine = Trim(InputLine) & ","
                    Else
                        InputLine = InputLine.Replace("-", ",")
                    End If

                    NumSamp += 1
                    SampleList(NumSamp) = Trim(Mid(InputLine, 2))

' Inner loop over the sample's lines. Either the end of the file or a "." line jumps to
' GotAllSpecs, which sits just before Loop, so the outer scan resumes looking for the next header.
GetBugData:
                    InputLine = InputFile.ReadLine()
                    If InputLine Is Nothing Then GoTo GotAllSpecs
                    If Trim(InputLine) <> "" Then
                        If InputLine.Substring(0, 1) = "." Then GoTo GotAllSpecs
                        If UCase(Strings.Left(InputLine, 7)) = "PALEONT" Then
                            temp = InStr(InputLine, ":")
                            SampleDatArray(NumSamp, 1) = (Trim(Mid(InputLine, temp + 1)))
                        End If

                        If InputLine.Substring(0, 1) = "=" Or InputLine.Substring(0, 1) = "-" Then

                            Name1 = Mid(InputLine, 2, 32)
                            ' Counts are stored as text, so the "?" and "+" markers stay as
                            ' written rather than becoming -1 and -2.
                            BugCount = Mid(InputLine, 45, 5)
                            Counter2 = 2
                            Do Until Counter2 > NumSpec
                                ' Both names are trimmed here, so the untrimmed names stored by
                                ' GetSpecs still match.
                                If Trim(Name1) = Trim(SpecList(Counter2)) Then
                                    SampleDatArray(NumSamp, Counter2) = Trim(BugCount)
                                    GoTo GetBugData
                                End If
                                Counter2 += 1
                            Loop
                        End If
                    End If
                    GoTo GetBugData
                End If
            End If
GotAllSpecs:
        Loop
        InputFile.Close()
        Exit Sub
ErrorHandler:
        If InputFile IsNot Nothing Then InputFile.Close()
        MsgBox("Error creating matrix of data in Sub GetMatrix. " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    Private Sub ViewEditMasterDictToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewEditMasterDictToolStripMenuItem.Click
        ' The path is wrapped in quotes so that Notepad receives it as one argument even when it
        ' contains spaces. The two handlers below open their files the same way.
        Process.Start("notepad.exe", """" & BugWinDir & "\" & MasterDict & """")
    End Sub

    Private Sub toolbutViewEditDataFile_Click(sender As Object, e As EventArgs) Handles toolbutViewEditDataFile.Click
        Dim tempString As String = BugWinDir & "\" & Project
        Process.Start("notepad.exe", """" & tempString & """")
    End Sub

    Private Sub toolbutViewEditMiniDic_Click(sender As Object, e As EventArgs) Handles toolbutViewEditMiniDic.Click
        Process.Start("notepad.exe", """" & BugWinDir & "\" & CurrentMini & """")
    End Sub

    Private Sub cboMiniDicts_DropDown(sender As Object, e As EventArgs) Handles cboMiniDicts.DropDown
        ' Refills the list every time it drops down (Mono raises no MouseDown for a toolbar combo).
        LoadMiniDictCombo()
    End Sub

End Class
