' Reads a spreadsheet through Excel automation and writes it out as a text project data file with
' one block per sample. The user gives the starting row and column of the taxa heading row and of
' the sample ID column; GetTaxaList walks right and GetSampIDList walks down from there until the
' first blank cell, filling the shared Taxa, TenDigitCode and SampID arrays and the NumTaxa and
' NumSamp counts. GetOtherField_n then copy extra per-sample columns, found by their heading in
' the taxa row, into OtherField_n. WriteBWFile reads each taxon-by-sample cell straight from the
' open worksheet and turns numbers or defined symbols into bracketed entries. cmdDoIt_Click runs
' these steps in that order, opening the workbook and fetching the lists only when that has not
' been done yet.
Option Strict Off
Option Explicit On

Imports System.IO


''' <summary>
''' Allows importing an Excel file to create a BugWin project.
''' </summary>
Partial Public Class XLtoBW
    ''' <summary>
    ''' X holds the Excel Application object and xlWorkSheet the first worksheet of the opened
    ''' workbook. These are late-bound Object fields, so with Option Strict Off every member call on
    ''' them is resolved at run time. Every reader in this class goes through xlWorkSheet, so OpenXl
    ''' must succeed before any list is read.
    ''' </summary>
    Dim X As Object, xlWorkBook As Object, xlWorkBooks As Object, xlWorkSheet As Object, objSS As Object
    Dim XLFile As String
    ''' <summary>
    ''' XLOpen becomes True only after a workbook has opened. Once GotTaxaList or GotSampIDList is
    ''' True, cmdDoIt_Click reuses the list already in memory instead of reading the sheet again.
    ''' </summary>
    Dim XLOpen As Boolean
    Dim GotTaxaList As Boolean
    Dim GotSampIDList As Boolean
    ''' <summary>
    ''' Each array holds indexes 0 to 1000. Taxa(i) is the heading in column TaxaCol + i, and
    ''' TenDigitCode(i) is the cell directly below that heading.
    ''' </summary>
    Dim Taxa(1000) As String
    Dim TenDigitCode(1000) As String
    Dim FileToOpen As String
    Dim CurrentTaxon As String
    ''' <summary>
    ''' TaxaRow is the heading row for the taxa and is also the row searched for other-field
    ''' headings. TaxaCol is the column number of the first taxon and is set from txtTaxaColumn in
    ''' GetTaxaList.
    ''' </summary>
    Dim TaxaRow As Integer
    Dim TaxaCol As Integer
    Dim NumTaxa As Integer
    ''' <summary>
    ''' SampID(i) comes from row SampIDRow + i. That same row also holds sample i's taxon cells and
    ''' other-field cells.
    ''' </summary>
    Dim SampID(1000) As String
    Dim SampIDColumn As Short
    Dim SampIDRow As Short
    Dim NumSamp As Short
    ''' <summary>
    ''' CurrCol and CurrRow are the cell coordinates used by WriteBWFile. They are Short, so the row
    ''' and column sums are done in Short arithmetic.
    ''' </summary>
    Dim CurrCol As Short
    Dim CurrRow As Short
    ''' <summary>
    ''' OtherField_n(i) holds the cell on sample i's row in the column whose heading matches
    ''' cboOtherFieldn.
    ''' </summary>
    Dim OtherField_1(1000) As String
    Dim OtherField_2(1000) As String
    Dim OtherField_3(1000) As String
    Dim OtherField_4(1000) As String
    Dim OtherField_5(1000) As String
    Dim OtherField_6(1000) As String
    Dim OtherField_7(1000) As String
    Dim OtherField_8(1000) As String

    Private Sub cmdOpenXL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpenXL.Click

        ' OpenXl sets the wait cursor as well but never restores it, so the cursor is reset here
        ' once it returns.
        Cursor.Current = Cursors.WaitCursor
        OpenXl()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, FileName is empty, File.Exists returns False and the method
    ''' returns without starting Excel, leaving XLOpen False. Each successful call starts a new
    ''' Excel instance. Any error shows its number and text, and XLOpen stays as it was.
    ''' </summary>
    Public Sub OpenXl()
        On Error GoTo ErrOpenXL

        Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = BugWinDir
        OpenFileDialog1.Filter = "Excel Files (*.xls)|*.xls;*.XLS|Excel Files (*.xlsx)|*.xlsx;*.XLSX"
        ' FilterIndex is one-based, so 2 preselects the .xlsx filter.
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.ShowDialog()
        XLFile = OpenFileDialog1.FileName

        Cursor.Current = Cursors.WaitCursor
        If File.Exists(XLFile) = False Then Exit Sub
        X = CreateObject("Excel.Application")
        ' Making Excel visible lets the user see the workbook, including taxon names that
        ' GetTaxaList edits in place.
        X.Application.Visible = True
        xlWorkBooks = X.Workbooks
        xlWorkBook = xlWorkBooks.Open(XLFile)
        xlWorkSheet = xlWorkBook.Worksheets(1)
        XLOpen = True
        Exit Sub

ErrOpenXL:
        MsgBox("Error opening Excel file for import. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    
    ''' <summary>
    ''' Turns a column letter A to N into its number 1 to 14; for example "c " becomes "3". Any
    ''' other text is only trimmed and upper-cased. Assigning the rewritten text raises TextChanged
    ''' again, but "3" matches no case, so the second pass leaves it as it is. The local TaxaCol
    ''' hides the field of the same name, so this handler only rewrites the box; the field is set
    ''' from the box later, in GetTaxaList.
    ''' </summary>
    Private Sub txtTaxaColumn_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTaxaColumn.TextChanged

        Dim TaxaCol As String = ""

        TaxaCol = UCase(Trim(txtTaxaColumn.Text))

        '1-14 is OK.
        Select Case TaxaCol
            Case "A"
                TaxaCol = "1"
            Case "B"
                TaxaCol = "2"
            Case "C"
                TaxaCol = "3"
            Case "D"
                TaxaCol = "4"
            Case "E"
                TaxaCol = "5"
            Case "F"
                TaxaCol = "6"
            Case "G"
                TaxaCol = "7"
            Case "H"
                TaxaCol = "8"
            Case "I"
                TaxaCol = "9"
            Case "J"
                TaxaCol = "10"
            Case "K"
                TaxaCol = "11"
            Case "L"
                TaxaCol = "12"
            Case "M"
                TaxaCol = "13"
            Case "N"
                TaxaCol = "14"
        End Select

        txtTaxaColumn.Text = TaxaCol

    End Sub
    
    ''' <summary>
    ''' Uses the same letter-to-number rewrite as the taxa column box, but also stores Val of the
    ''' text in SampIDColumn. For "C" the first pass stores Val("C") = 0 and rewrites the box to
    ''' "3". That change raises this handler again, which then stores 3.
    ''' </summary>
    Private Sub txtSampIDColumn_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSampIDColumn.TextChanged

        Dim ColText As String = ""

        SampIDColumn = Val(txtSampIDColumn.Text)
        ColText = UCase(Trim(txtSampIDColumn.Text))

        '1-14 is OK.
        Select Case ColText
            Case "A"
                ColText = "1"
            Case "B"
                ColText = "2"
            Case "C"
                ColText = "3"
            Case "D"
                ColText = "4"
            Case "E"
                ColText = "5"
            Case "F"
                ColText = "6"
            Case "G"
                ColText = "7"
            Case "H"
                ColText = "8"
            Case "I"
                ColText = "9"
            Case "J"
                ColText = "10"
            Case "K"
                ColText = "11"
            Case "L"
                ColText = "12"
            Case "M"
                ColText = "13"
            Case "N"
                ColText = "14"
        End Select

        txtSampIDColumn.Text = ColText

    End Sub
    
    Private Sub txtSampIDRow_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSampIDRow.TextChanged

        ' Val reads leading digits and gives 0 for blank or non-numeric text; "12abc" gives 12.
        SampIDRow = Val(txtSampIDRow.Text)

    End Sub

    Private Sub cmdDefineSymbols_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefineSymbols.Click

        ' Loads the definitions into the form before showing it modally.
        Call frmSymbolDefinitions.LoadDefinitions()
        Call frmSymbolDefinitions.ShowDialog()

    End Sub

    Public Sub WriteBWFile()

        Dim TempCom2 As String
        Dim TempStr2 As String
        Dim TempVal As Object
        Dim Dot As Short
        Dim SignO As Short
        Dim SampIdx As Short
        Dim TaxIdx As Short

        'Convert XLS file name to BWD:
        Dot = InStr(XLFile, ".")
        ' InStr is one-based, so Substring(0, Dot - 1) keeps the text before the first dot
        ' anywhere in the full path; "C:\data\core.xlsx" becomes "C:\data\core.BWD".
        Project = XLFile.Substring(0, Dot - 1) & ".BWD"
        OpenFileDialog1.FileName = Project
        SaveFileDialog1.FileName = Project

        On Error GoTo HandleErrorTag

        'Let user set file name:
        OpenFileDialog1.Filter = "BugWare file (*.bwd)|*.BWD*;*.bwd*"
        SaveFileDialog1.Filter = "BugWare file (*.bwd)|*.BWD;*.bwd"
        ' Cancel leaves without creating or touching any file.
        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        OpenFileDialog1.FileName = SaveFileDialog1.FileName
        Project = OpenFileDialog1.FileName
        Cursor.Current = Cursors.WaitCursor

        Dim objStreamWriter As StreamWriter ' Open file
        objStreamWriter = New StreamWriter(Project, False)

        objStreamWriter.WriteLine("NOTE:  This file converted from Excel Spreadsheet.")
        objStreamWriter.WriteLine("DATE CONVERTED:" & Today)
        objStreamWriter.WriteLine("")

        objStreamWriter.WriteLine(" @@@@@@ Start Sample Data")
        For SampIdx = 0 To NumSamp - 1
            ' TempCom2 is the ten-character comment column and TempStr2 the five-character value
            ' column; both start blank for each sample.
            TempCom2 = "          "
            TempStr2 = "     "
            CurrRow = SampIdx + SampIDRow
            objStreamWriter.WriteLine("@" & SampID(SampIdx)) ' Record Data
            lblWorkingOn.Text = "Working on: " & SampID(SampIdx)
            ' An extra-field line is written only when its combo names a heading and the sample's
            ' cell is not blank. The combo text is used as the line's label.
            If cboOtherField1.Text <> "" Then
                If Trim(OtherField_1(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField1.Text & ": " & OtherField_1(SampIdx))
            End If
            If cboOtherField2.Text <> "" Then
                If Trim(OtherField_2(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField2.Text & ": " & OtherField_2(SampIdx))
            End If
            If cboOtherField3.Text <> "" Then
                If Trim(OtherField_3(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField3.Text & ": " & OtherField_3(SampIdx))
            End If
            If cboOtherField4.Text <> "" Then
                If Trim(OtherField_4(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField4.Text & ": " & OtherField_4(SampIdx))
            End If
            If cboOtherField5.Text <> "" Then
                If Trim(OtherField_5(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField5.Text & ": " & OtherField_5(SampIdx))
            End If
            If cboOtherField6.Text <> "" Then
                If Trim(OtherField_6(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField6.Text & ": " & OtherField_6(SampIdx))
            End If
            If cboOtherField7.Text <> "" Then
                If Trim(OtherField_7(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField7.Text & ": " & OtherField_7(SampIdx))
            End If
            If cboOtherField8.Text <> "" Then
                If Trim(OtherField_8(SampIdx)) <> "" Then objStreamWriter.WriteLine(cboOtherField8.Text & ": " & OtherField_8(SampIdx))
            End If

            For TaxIdx = 0 To NumTaxa - 1
                CurrCol = TaxIdx + TaxaCol
                ' Appending 32 spaces and cutting to 32 pads every name to a fixed width; "Abc"
                ' becomes "Abc" followed by 29 spaces. The padded name is stored back in Taxa, so
                ' later samples pad an already padded name and get the same result.
                Taxa(TaxIdx) = Taxa(TaxIdx) & "                                "
                Taxa(TaxIdx) = Taxa(TaxIdx).Substring(0, 32)
                TempVal = Trim(xlWorkSheet.Cells(CurrRow, CurrCol).value)
                ' A blank cell, "." or "0" means the taxon is absent from this sample, and no line
                ' is written for it.
                If Trim(TempVal) <> "" And Trim(TempVal) <> "." And Trim(TempVal) <> "0" Then
                    If optNumbers.Checked = True Then
                        ' Val gives 0 for text such as "R", which is then written as it stands.
                        ' Numbers are normalised instead: "12.0" becomes Str(12) = " 12", trimmed
                        ' to "12". The value is then padded or cut to five characters, so "123456"
                        ' becomes "12345".
                        If Val(TempVal) = 0 Then
                            TempStr2 = Trim(TempVal) & "     "
                        Else
                            TempStr2 = Trim(Str(Val(TempVal))) & "     "
                        End If
                        TempStr2 = TempStr2.Substring(0, 5)
                        ' develop a 32 character taxon name
                        Taxa(TaxIdx) = Taxa(TaxIdx) & "                                "
                        Taxa(TaxIdx) = Taxa(TaxIdx).Substring(0, 32)
                        ' Names containing "REWORKED" in any letter case are written with a "-"
                        ' prefix, all others with "=". A line is the prefix, the 32-character
                        ' name, the 10-character comment, the value in brackets, two spaces and
                        ' the taxon's code.
                        Dim sig As Short = InStr(UCase(Taxa(TaxIdx)), "REWORKED")
                        If sig = 0 Then
                            objStreamWriter.WriteLine("=" & Taxa(TaxIdx) & TempCom2 & "[" & TempStr2 & "]" & "  " & TenDigitCode(TaxIdx))
                        Else
                            objStreamWriter.WriteLine("-" & Taxa(TaxIdx) & TempCom2 & "[" & TempStr2 & "]" & "  " & TenDigitCode(TaxIdx))
                        End If
                    Else
                        ' In symbol mode, even a numeric cell must match one of the ten trimmed
                        ' symbols in slots 0 to 9. The first match supplies the comment text and
                        ' the numeric value, and the line always gets the "=" prefix.
                        SignO = 0
                        Do While SignO <= 9
                            If TempVal = Trim(arySymbols(SignO)) Then

                                TempCom2 = aryDescriptions(SignO) & "          "
                                TempCom2 = TempCom2.Substring(0, 10)
                                TempStr2 = aryNumericVals(SignO) & "     "
                                TempStr2 = TempStr2.Substring(0, 5)

                                objStreamWriter.WriteLine("=" & Taxa(TaxIdx) & TempCom2 & "[" & TempStr2 & "]" & "  " & TenDigitCode(TaxIdx))

                                Exit Do

                            Else
                                ' When slot 9 is reached without a match, the run stops with a
                                ' message and the file is closed holding only the lines written so
                                ' far.
                                If SignO = 9 Then
                                    MsgBox("Symbol not recognized: " & TempVal & "  All symbols must be defined. Procedure will be aborted.")
                                    objStreamWriter.Close()
                                    Exit Sub
                                End If
                            End If
                            SignO = SignO + 1
                        Loop
                    End If
                End If
            Next
            ' "..." ends each sample's block.
            objStreamWriter.WriteLine("...")
        Next
        objStreamWriter.WriteLine(" @@@@@@ End Sample Data")
        MsgBox("BugWare Data File " & Project & " has been created.")
        objStreamWriter.Close()
        Cursor.Current = Cursors.Default
        ' Only the file name is kept. cmdViewBWSource_Click later joins it to BugWinDir, and
        ' cmdQuit_Click adds it to the project list.
        Project = System.IO.Path.GetFileName(Project)

        Exit Sub

HandleErrorTag:

        Cursor.Current = Cursors.Default
        MsgBox("Error creating BugWare Data File " & Project & ". " & Err.Number & " - " & ErrorToString(Err.Number))
        ' objStreamWriter is Nothing if the error happened before the file was created, for
        ' example in the save dialog.
        If objStreamWriter IsNot Nothing Then objStreamWriter.Close()

    End Sub
    
    ''' <summary>
    ''' Each GetOtherField_n uses TaxaRow, SampIDRow and NumSamp as the taxa and sample lists leave
    ''' them, so the other fields are read after the lists are fetched.
    ''' </summary>
    Private Sub cmdDoIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDoIt.Click

        On Error GoTo Errhand

        ' Reloaded on every run, so the ten symbol slots follow the definitions file as it is now;
        ' if the file is absent, the arrays keep whatever they already held.
        Call LoadSymbolsToArray()

        ' All four boxes are required, because the taxa, sample and other-field reads all start
        ' from these positions.
        If Trim(txtTaxaRow.Text) = "" Or Trim(txtTaxaColumn.Text) = "" Or Trim(txtSampIDColumn.Text) = "" Or Trim(txtSampIDRow.Text) = "" Then
            MsgBox("One of the boxes with Row or Column number is empty.  You must specify which rows and columns the taxa and samples start in. Please add that data now. ")
            Exit Sub
        End If


        If Not XLOpen Then OpenXl()
        ' GotTaxaList is set only by cmdShowTaxa_Click, so without that button the taxa are read
        ' again on each run. GotSampIDList is set inside GetSampIDList, so sample IDs are read
        ' once and then reused.
        If Not GotTaxaList Then GetTaxaList()
        If Not GotSampIDList Then GetSampIDList()

        ' The comparison gives a Boolean, Trim turns it into "True" or "False", and with Option
        ' Strict Off If converts that text back. The call therefore happens only when the combo
        ' has text.
        If Trim((cboOtherField1.Text <> "")) Then Call GetOtherField_1()
        If Trim((cboOtherField2.Text <> "")) Then Call GetOtherField_2()
        If Trim((cboOtherField3.Text <> "")) Then Call GetOtherField_3()
        If Trim((cboOtherField4.Text <> "")) Then Call GetOtherField_4()
        If Trim((cboOtherField5.Text <> "")) Then Call GetOtherField_5()
        If Trim((cboOtherField6.Text <> "")) Then Call GetOtherField_6()
        If Trim((cboOtherField7.Text <> "")) Then Call GetOtherField_7()
        If Trim((cboOtherField8.Text <> "")) Then Call GetOtherField_8()

        Call WriteBWFile()

        Exit Sub
Errhand:

        Cursor.Current = Cursors.Default
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdShowSampIDs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowSampIDs.Click

        If Trim(txtSampIDColumn.Text) = "" Or Trim(txtSampIDRow.Text) = "" Then
            MsgBox("One of the boxes with Row or Column number is empty.  You must specify which rows and columns the taxa and samples start in. Please add that data now. ")
            Exit Sub
        End If
        ' GetSampIDList clears this list again itself; showing it lets the user check the IDs
        ' found.
        lstSampId.Items.Clear()
        lstSampId.Visible = True
        If Not XLOpen Then OpenXl()

        Call GetSampIDList()

    End Sub

    Private Sub cmdShowTaxa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowTaxa.Click

        If Trim(txtTaxaRow.Text) = "" Or Trim(txtTaxaColumn.Text) = "" Then
            MsgBox("One of the boxes with Row or Column number is empty.  You must specify which rows and columns the taxa and samples start in. Please add that data now. ")
            Exit Sub
        End If
        ' Both lists must be cleared first, because GetTaxaList takes NumTaxa from
        ' lstTaxa.Items.Count, and leftover items would add to the count.
        lstTaxa.Items.Clear()
        lstTaxaSorted.Items.Clear()
        lstTaxa.Visible = True
        lstTaxaSorted.Visible = True
        If Not XLOpen Then OpenXl()
        Call GetTaxaList()
        GotTaxaList = True

    End Sub
    
    Private Sub cmdViewBWSource_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewBWSource.Click

        On Error GoTo Errhand

        ' The path is wrapped in quotes so folders with spaces reach Notepad as one argument.
        Call Process.Start("notepad.exe", """" & BugWinDir & "\" & Project & """")
        Exit Sub

Errhand:

        MsgBox("Error opening or reading " & Project & ". " & Err.Number & ErrorToString(Err.Number))

    End Sub
   
    Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click

        On Error GoTo CloseErr

        ' With no arguments, Excel asks the user whether to save if cells changed, such as taxon
        ' names shortened in GetTaxaList.
        xlWorkBook.Close()
        X.UserControl = True
        X.Quit()
        xlWorkBook = Nothing
        xlWorkBooks = Nothing
        X = Nothing

        ' Selected in the project combo like a user's choice, so that its handler switches to it.
        If Not Form1.cboProjects.Items.Contains(Project) Then Form1.cboProjects.Items.Add(Project)
        Form1.cboProjects.SelectedItem = Project
        MsgBox("Your current project has been changed to: " & Project)

' A successful close falls through to here as well. On any error, such as no workbook ever opened,
' the project switch is skipped and the form is only closed.
CloseErr:
        Me.Close()

    End Sub

    ''' <summary>
    ''' Walks right along TaxaRow from TaxaCol, at most 1000 columns, stopping at the first blank
    ''' heading. Each name's code is read from the row below it. NumTaxa is then taken from the
    ''' lstTaxa item count, so the list must be empty on entry.
    ''' </summary>
    Public Sub GetTaxaList()

        Dim CurrCol As Short
        Dim I As Short

        On Error GoTo Errhand
        Cursor.Current = Cursors.WaitCursor

        TaxaCol = Val(txtTaxaColumn.Text)
        TaxaRow = Val(txtTaxaRow.Text)
        NumTaxa = 1000 'Set high to accommodate a large number of taxa.
        For CurrCol = 0 To NumTaxa - 1
            I = CurrCol + TaxaCol
            CurrentTaxon = xlWorkSheet.Cells(TaxaRow, I).value
            If Len(Trim(CurrentTaxon)) > 32 Then
                ' The prompt repeats until the trimmed name has 32 characters or fewer. Cancel
                ' returns "", which ends the loop, is written back as an empty heading and so ends
                ' the taxa list at that column.
                Do While Len(Trim(CurrentTaxon)) > 32
                    CurrentTaxon = InputBox("This taxon: " & CurrentTaxon & " has " & Len(CurrentTaxon) & " characters.  The maximum is 32, please edit the taxon:", "Taxon Too Long!", CurrentTaxon)
                Loop
                ' Writing the edit back to the sheet keeps the shortened name for the next read.
                xlWorkSheet.Cells(TaxaRow, I).value = CurrentTaxon 'Keep edits (i.e. 'down-sized' taxon-length string)
            End If
            Taxa(CurrCol) = CurrentTaxon
            TenDigitCode(CurrCol) = xlWorkSheet.Cells(TaxaRow + 1, I).value
            If Trim(Taxa(CurrCol)) = "" Then
                NumTaxa = lstTaxa.Items.Count
                txtNumTaxa.Text = NumTaxa
                Exit For
            Else
                lstTaxa.Items.Add(Taxa(CurrCol))
                lstTaxaSorted.Items.Add(Taxa(CurrCol))
            End If
        Next
        NumTaxa = lstTaxa.Items.Count
        txtNumTaxa.Text = NumTaxa
        lstTaxa.Text = Taxa(1)
        lstTaxaSorted.Text = "Sorted Taxa"

        Cursor.Current = Cursors.Default

        Exit Sub

Errhand:

        Cursor.Current = Cursors.Default
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    ''' <summary>
    ''' Walks down SampIDColumn from SampIDRow, stopping at a blank cell or "-". The local X is a
    ''' Short and hides the Excel field of the same name inside this method. GotSampIDList is set
    ''' before reading, so a run that fails part way still counts as fetched.
    ''' </summary>
    Public Sub GetSampIDList()

        Dim X As Short

        On Error GoTo Errhand

        SampIDRow = Val(txtSampIDRow.Text)
        SampIDColumn = Val(txtSampIDColumn.Text)
        Cursor.Current = Cursors.WaitCursor
        lstSampId.Items.Clear()
        GotSampIDList = True
        ' After a read, the box holds the count found, so a later call reads at most that many
        ' rows. For example, after 24 samples are found, a sheet with more rows still yields 24
        ' until the box is cleared.
        If Val(txtNumSamp.Text) = 0 Then 'Arbitrarily set it to 1000 if there's no number - has to be high to account for 2 lines-per-sample.
            NumSamp = 1000
        Else
            NumSamp = Val(txtNumSamp.Text)
        End If

        Dim X1 As Short 'Separate row variable to avoid overflow errors.
        For X = 0 To NumSamp - 1 'the number of samples can be 2x the actual number, as each sample starts with Sample1, Sample2, and then Sample1a, Sample2a, etc.
            X1 = X + SampIDRow
            SampID(X) = xlWorkSheet.Cells(X1, SampIDColumn).value
            If Trim(SampID(X)) = "" Or Trim(SampID(X)) = "-" Then 'All of the xyyz-nn lines have a dash in the Sample column.  If they're present they must be ignored.
                NumSamp = lstSampId.Items.Count
                txtNumSamp.Text = NumSamp
                Exit Sub
            Else
                ' With dual depths, the next column is joined on; "A1" with "12" beside it gives
                ' "A1-12".
                If radDualDepths.Checked = True Then SampID(X) = SampID(X) & "-" & xlWorkSheet.Cells(X1, SampIDColumn + 1).value 'Dual depths: append the second depth column to the sample ID.
            End If
            lstSampId.Items.Add(SampID(X))
        Next

        NumSamp = lstSampId.Items.Count
        txtNumSamp.Text = NumSamp

        Cursor.Current = Cursors.Default

        Exit Sub

Errhand:

        Cursor.Current = Cursors.Default
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

    End Sub
    
    ''' <summary>
    ''' Searches the taxa row rightward from column 1 for a heading equal to the combo text,
    ''' ignoring case. It stops silently at the first blank heading, leaving the array cleared so
    ''' WriteBWFile writes no lines for this field. Rows SampIDRow to SampIDRow + NumSamp - 1 are
    ''' then copied.
    ''' </summary>
    Public Sub GetOtherField_1()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim TOL As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_1, 0, OtherField_1.Length) ' nothing is kept from an earlier workbook
        
        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until UCase(Trim(CurrCom)) = UCase(Trim(cboOtherField1.Text))

        For TOL = 0 To NumSamp - 1
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + TOL, FieldCol).value
            OtherField_1(TOL) = CurrCom
        Next TOL

        Exit Sub

ErrHand:

        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub


    ''' <summary>
    ''' Works like GetOtherField_1, but the heading match is case-sensitive and it reads indexes 0
    ''' to NumSamp, one row more.
    ''' </summary>
    Public Sub GetOtherField_2()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim I As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_2, 0, OtherField_2.Length) ' nothing is kept from an earlier workbook

        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until Trim(CurrCom) = Trim(cboOtherField2.Text)
        For I = 0 To NumSamp
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + I, FieldCol).value
            OtherField_2(I) = CurrCom
        Next I

        Exit Sub

ErrHand:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Works like GetOtherField_2, for cboOtherField3 and OtherField_3.
    ''' </summary>
    Public Sub GetOtherField_3()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim I As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_3, 0, OtherField_3.Length) ' nothing is kept from an earlier workbook

        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until Trim(CurrCom) = Trim(cboOtherField3.Text)

        For I = 0 To NumSamp
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + I, FieldCol).value
            OtherField_3(I) = CurrCom
        Next I

        Exit Sub

ErrHand:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Works like GetOtherField_2, for cboOtherField4 and OtherField_4.
    ''' </summary>
    Public Sub GetOtherField_4()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim I As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_4, 0, OtherField_4.Length) ' nothing is kept from an earlier workbook

        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until Trim(CurrCom) = Trim(cboOtherField4.Text)

        For I = 0 To NumSamp
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + I, FieldCol).value
            OtherField_4(I) = CurrCom
        Next I

        Exit Sub

ErrHand:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Works like GetOtherField_2, for cboOtherField5 and OtherField_5.
    ''' </summary>
    Public Sub GetOtherField_5()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim I As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_5, 0, OtherField_5.Length) ' nothing is kept from an earlier workbook

        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until Trim(CurrCom) = Trim(cboOtherField5.Text)

        For I = 0 To NumSamp
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + I, FieldCol).value
            OtherField_5(I) = CurrCom
        Next I

        Exit Sub

ErrHand:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Works like GetOtherField_2, for cboOtherField6 and OtherField_6.
    ''' </summary>
    Public Sub GetOtherField_6()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim I As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_6, 0, OtherField_6.Length) ' nothing is kept from an earlier workbook

        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until Trim(CurrCom) = Trim(cboOtherField6.Text)

        For I = 0 To NumSamp
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + I, FieldCol).value
            OtherField_6(I) = CurrCom
        Next I

        Exit Sub

ErrHand:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Works like GetOtherField_2, for cboOtherField7 and OtherField_7.
    ''' </summary>
    Public Sub GetOtherField_7()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim I As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_7, 0, OtherField_7.Length) ' nothing is kept from an earlier workbook

        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until Trim(CurrCom) = Trim(cboOtherField7.Text)

        For I = 0 To NumSamp
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + I, FieldCol).value
            OtherField_7(I) = CurrCom
        Next I

        Exit Sub

ErrHand:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Works like GetOtherField_2, for cboOtherField8 and OtherField_8.
    ''' </summary>
    Public Sub GetOtherField_8()

        Dim CurrCom As String = ""
        Dim FieldCol As Integer = 0
        Dim I As Integer = 0

        On Error GoTo ErrHand
        System.Array.Clear(OtherField_8, 0, OtherField_8.Length) ' nothing is kept from an earlier workbook

        Do
            FieldCol = FieldCol + 1 ' start with first column.
            CurrCom = xlWorkSheet.Cells(TaxaRow, FieldCol).value ' look for the field's heading in the taxa row
            If Trim(CurrCom) = "" Then Exit Sub ' if there are no other fields, the first column past the taxa list will be an empty cell.
        Loop Until Trim(CurrCom) = Trim(cboOtherField8.Text)

        For I = 0 To NumSamp
            ' load into a field info array
            CurrCom = xlWorkSheet.Cells(SampIDRow + I, FieldCol).value
            OtherField_8(I) = CurrCom
        Next I

        Exit Sub

ErrHand:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Each line is split on commas into symbol, description and numeric value, so a description is
    ''' cut at its first comma. Each pass of the loop reads ten lines into slots 0 to 9, so a
    ''' 20-line file ends holding the second ten. A line with fewer than three fields, or a file
    ''' whose line count is not a multiple of ten, raises an error that goes to the handler.
    ''' </summary>
    Public Sub LoadSymbolsToArray()
        'Opens symbol definitions from C:\BugWin\XLtoBW definitions.txt
        Dim Line() As String

        On Error GoTo ErrHand
        

        FileToOpen = BugWinDir & "\XLtoBW definitions.txt"
        ' A missing file returns silently here, so the message for error 53 appears only if the
        ' file vanishes after this check.
        If File.Exists(FileToOpen) = False Then Exit Sub

        Dim objStreamReader As StreamReader
        objStreamReader = New StreamReader(FileToOpen)

        Do While objStreamReader.Peek() <> -1
            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(0) = Line(0)
            aryDescriptions(0) = Line(1)
            aryNumericVals(0) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(1) = Line(0)
            aryDescriptions(1) = Line(1)
            aryNumericVals(1) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(2) = Line(0)
            aryDescriptions(2) = Line(1)
            aryNumericVals(2) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(3) = Line(0)
            aryDescriptions(3) = Line(1)
            aryNumericVals(3) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(4) = Line(0)
            aryDescriptions(4) = Line(1)
            aryNumericVals(4) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(5) = Line(0)
            aryDescriptions(5) = Line(1)
            aryNumericVals(5) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(6) = Line(0)
            aryDescriptions(6) = Line(1)
            aryNumericVals(6) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(7) = Line(0)
            aryDescriptions(7) = Line(1)
            aryNumericVals(7) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(8) = Line(0)
            aryDescriptions(8) = Line(1)
            aryNumericVals(8) = Line(2)

            Line = objStreamReader.ReadLine.Split(CChar(","))
            arySymbols(9) = Line(0)
            aryDescriptions(9) = Line(1)
            aryNumericVals(9) = Line(2)
        Loop

        objStreamReader.Close()
        Exit Sub

ErrHand:
        If Err.Number = 53 Then
            MsgBox("Symbol Definitions file: " & FileToOpen & "  was not found.  You must create a new one or browse for an existing definitions file.")
        Else
            MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        End If
    End Sub

    ''' <summary>
    ''' Lists the headings in TaxaRow between the sample ID column and the first taxon column,
    ''' skipping one more column with dual depths. With SampIDColumn 1 and TaxaCol 6 this gives
    ''' columns 2 to 5, or 3 to 5 with dual depths. Until GetTaxaList has set TaxaCol, the range is
    ''' empty and so is the list. The xlRow variable steps across columns.
    ''' </summary>
    Private Sub ComboBox1_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField1.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField1.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField1.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next

    End Sub

    ''' <summary>
    ''' Builds cboOtherField2's list from the same column range as cboOtherField1.
    ''' </summary>
    Private Sub cboOtherField2_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField2.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField2.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField2.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next

    End Sub

    ''' <summary>
    ''' Builds cboOtherField3's list from the same column range as cboOtherField1.
    ''' </summary>
    Private Sub cboOtherField3_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField3.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField3.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField3.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next
    End Sub

    ''' <summary>
    ''' Builds cboOtherField4's list from the same column range as cboOtherField1.
    ''' </summary>
    Private Sub cboOtherField4_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField4.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField4.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField4.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next
    End Sub

    ''' <summary>
    ''' Builds cboOtherField5's list from the same column range as cboOtherField1.
    ''' </summary>
    Private Sub cboOtherField5_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField5.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField5.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField5.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next

    End Sub

    ''' <summary>
    ''' Builds cboOtherField6's list from the same column range as cboOtherField1.
    ''' </summary>
    Private Sub cboOtherField6_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField6.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField6.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField6.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next

    End Sub

    ''' <summary>
    ''' Builds cboOtherField7's list from the same column range as cboOtherField1.
    ''' </summary>
    Private Sub cboOtherField7_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField7.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField7.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField7.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next

    End Sub

    ''' <summary>
    ''' Builds cboOtherField8's list from the same column range as cboOtherField1.
    ''' </summary>
    Private Sub cboOtherField8_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOtherField8.DropDown

        Dim xlRow As Integer
        Dim StartRow As Integer
        Dim NumColumns As Integer

        cboOtherField8.Items.Clear()
        If radDualDepths.Checked = True Then
            StartRow = SampIDColumn + 2
        Else
            StartRow = SampIDColumn + 1
        End If
        NumColumns = TaxaCol - 1
        For xlRow = StartRow To NumColumns
            cboOtherField8.Items.Add(xlWorkSheet.Cells(TaxaRow, xlRow).value)
        Next
    End Sub

End Class
