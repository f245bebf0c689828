' Builds parts of the spreadsheet export and keeps the form's options between sessions.
' DoCoreSectInt adds one column with a core, section and interval label for each "@" record of the
' project file, placed below the same header rows as the other columns through ExRow and
' CurrentCol. GetSpecs fills SpecList and TypeIDlist with each distinct species and its type ID,
' read from the project file or a reverse-sorted copy, then reorders them by the chosen radio
' button. WriteCheckValues and ReadCheckValues save and restore the options in
' QuickExcelValues.txt, one value per line, so the two must list the controls in the same order.
Imports System.IO

Partial Class frmQuikXL
    Inherits Form

    ''' <summary>
    ''' Uses the next free column. The header goes in row 2, or in row 3 when type IDs take row 2,
    ''' and values follow one row per "@" record, in file order.
    ''' </summary>
    Private Sub DoCoreSectInt()
        ' Any runtime error jumps to XLCheckBoxBug, which closes the reader if it was opened and
        ' shows the error number and text; cells already written stay.
        On Error GoTo XLCheckBoxBug

        Dim L As String
        Dim TempLine As String 'while reading core,sect,int
        Dim iSlash As Int16

        CurrentCol += 1

        If chkTypeID.CheckState = CheckState.Checked Then ExRow = 3 Else ExRow = 2 'have taxon in row 1 and type id in row 2
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        objSSRange.columnWidth = 15
        objSSRange.HorizontalAlignment = 3
        objSSRange.Orientation = 0

        X.Cells(ExRow, CurrentCol).Value = "Cor/Sec/Int"
        ExRow += 1
        ' The project file is read from BugWinDir. Each record starts with a line beginning "@"
        ' and ends at a line beginning "." or at the end of the file.
        Dim tr = New System.IO.StreamReader(BugWinDir & "\" & Project)
        While tr.Peek <> -1
            L = tr.ReadLine
            If Strings.Left(L, 1) = "@" Then
                TempLine = ""
                ' The loop tests L before reading, so the "@" line itself is never checked for
                ' keywords. The closing "." line is read and tested, matching nothing, before the
                ' loop stops. A missing field leaves only the other separators; for example,
                ' Section 2 with no Core line gives " - 2".
                Do Until Strings.Left(L, 1) = "." OrElse tr.Peek = -1
                    L = tr.ReadLine()
                    ' Keywords match in any case at the start of the line (so "Sample Type: Core"
                    ' is no Core line), and the value is what follows the colon. The
                    ' CORE line resets the label, so it must come first in a record. For example,
                    ' Core: 3, Section: 2, Interval 1: 10, Interval 2: 12 give 3 - 2, 10 - 12.
                    If UCase(Strings.Left(L, 5)) = "CORE:" Then
                        iSlash = InStr(L, ":")
                        TempLine = Trim(Mid(L, iSlash + 1))
                    End If
                    If UCase(Strings.Left(L, 8)) = "SECTION:" Then
                        iSlash = InStr(L, ":")
                        TempLine = TempLine & " - " & Trim(Mid(L, iSlash + 1))
                    End If
                    If UCase(Strings.Left(L, 11)) = "INTERVAL 1:" Then
                        iSlash = InStr(L, ":")
                        TempLine = TempLine & ", " & Trim(Mid(L, iSlash + 1))
                    End If
                    If UCase(Strings.Left(L, 11)) = "INTERVAL 2:" Then
                        iSlash = InStr(L, ":")
                        TempLine = TempLine & " - " & Trim(Mid(L, iSlash + 1))
                    End If
                Loop
                ' Every record produces a row, even one with none of the four keywords, which
                ' leaves the cell empty.
                X.Cells(ExRow, CurrentCol).Value = TempLine
                ExRow += 1
            End If
        End While
        tr.Close()
        Exit Sub

XLCheckBoxBug:
        If tr IsNot Nothing Then tr.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Results go to the shared SpecList, TypeIDlist and NumSpec, which callers use after this
    ''' returns. Both lists are sized for 1001 entries, and NumSpec counts the filled ones.
    ''' </summary>
    Public Sub GetSpecs()
        On Error GoTo XLGetSpecBug

        Dim L, TempSpeciesName, TempTypeID As String

        Dim TempFile As String = ""
        ReDim SpecList(1000)
        ReDim TypeIDlist(1000)
        NumSpec = 0
        ' For first-uphole order, CreateReverseSortBWD must write ReverseSort.tmp before it is
        ' opened. If no button is checked, TempFile stays empty, the reader cannot open it and the
        ' handler reports the error.
        If rad1stUphole.Checked Then
            CreateReverseSortBWD()
            TempFile = BugWinDir & "\" & "ReverseSort.tmp"
        End If

        If rad1stDownHole.Checked Then
            TempFile = BugWinDir & "\" & Project
        End If
        If radABC.Checked Then
            TempFile = BugWinDir & "\" & Project
        End If
        If radGroupByTypeID.Checked Then
            TempFile = BugWinDir & "\" & Project
        End If

        Dim tr As System.IO.StreamReader
        tr = New System.IO.StreamReader(TempFile)

        While tr.Peek <> -1
            L = tr.ReadLine()
            If Trim(L) <> "" Then
                ' Only lines starting with "=" or "-" hold species, and the name is taken from
                ' columns 2 to 33.
                If (Strings.Left(L, 1) = "=" Or Strings.Left(L, 1) = "-") Then
                    TempSpeciesName = Mid(L, 2, 32)
                    ' The type ID comes from columns 53 to 62 and is padded with ten spaces, so
                    ' the Substring below stays in range for a restriction of up to ten digits.
                    ' For example, ID 12345 restricted to 3 gives 123.
                    TempTypeID = Trim(Mid(L, 53, 10)) & "          "

                    ' Val turns a non-numeric entry into 0, which leaves an empty type ID.
                    If txtRestrictTypeIDtoDigits.Text <> "" Then
                        TempTypeID = TempTypeID.Substring(0, CInt(Val(txtRestrictTypeIDtoDigits.Text)))
                    End If

                    ' The warning comes for each such line, before duplicates are dropped, so a
                    ' species listed several times can warn several times.
                    If chkTypeID.Checked = True Then
                        If Trim(TempTypeID) = "" Then
                            MsgBox(TempSpeciesName & " is Missing its Type ID.")
                        End If
                    End If
                    ' Linear search over the names found so far. A match stops the loop, and
                    ' reaching I = NumSpec with no match appends the name. Each species therefore
                    ' keeps the type ID of its first line, and the list stays in file order. The
                    ' loop bound is fixed when the loop starts, so the increment inside does not
                    ' extend it.
                    For I As Integer = 0 To NumSpec  'the next line will take care of cases where the same species is in the list multiple times 
                        If Trim(TempSpeciesName) = SpecList(I) Then Exit For
                        If I = NumSpec Then 'if we made it to the last spec then we know that this is a new one
                            SpecList(NumSpec) = Trim(TempSpeciesName)
                            TypeIDlist(NumSpec) = Trim(TempTypeID)
                            NumSpec = NumSpec + 1
                        End If
                    Next
                End If
            End If
        End While
        tr.Close()

        ' Reorders species into type ID groups. Groups follow the order in which each ID first
        ' appears, and species inside a group keep their list order. For example, A (ID 2), B (ID
        ' 1), C (ID 2) become A, C, B.
        If radGroupByTypeID.Checked Then
            Dim TempSpecList(800), TempTypeIDlist(800), TypeIDArray(100) As String
            Dim SpecCounter As Integer
            SpecCounter = 0
            Dim TypeIDCounter As Integer
            TypeIDCounter = 0
            ' Collects each distinct type ID once, in the order it is first seen; a blank ID is
            ' a group of its own.
            For I = 0 To NumSpec - 1
                For J As Integer = 0 To SpecCounter
                    If J < SpecCounter AndAlso TypeIDlist(I) = TypeIDArray(J) Then Exit For
                    If J = SpecCounter Then 'if we made it to the last spec then we know that this is a new one
                        TypeIDArray(SpecCounter) = TypeIDlist(I)
                        SpecCounter = SpecCounter + 1
                        Exit For
                    End If
                Next
            Next I
            ' For each distinct ID, scans all species and appends the matches. Each species is
            ' copied exactly once, so TypeIDCounter ends equal to NumSpec, and the copy back below
            ' relies on that.
            For I = 0 To SpecCounter - 1
                For J As Integer = 0 To NumSpec - 1
                    If Trim(TypeIDlist(J)) = Trim(TypeIDArray(I)) Then
                        TempTypeIDlist(TypeIDCounter) = TypeIDArray(I)

                        TempSpecList(TypeIDCounter) = SpecList(J)
                        TypeIDCounter = TypeIDCounter + 1

                    End If
                Next J
            Next I
            For I = 0 To NumSpec - 1
                SpecList(I) = TempSpecList(I)
                TypeIDlist(I) = TempTypeIDlist(I)
            Next I

        End If
        ' Sorts alphabetically by joining name and type ID into one string, so the name sets the
        ' order and the type ID only separates equal names. The comma is the split point
        ' afterwards.
        If radABC.Checked Then
            Dim TempCombo(800), TempArray() As Object

            For I = 0 To NumSpec - 1
                TempCombo(I) = SpecList(I) & "," & TypeIDlist(I)
            Next I
            ' Cuts the array to the filled entries so unused slots do not sort in among the names.
            ' With NumSpec 0 it becomes empty and nothing is copied back.
            ReDim Preserve TempCombo(NumSpec - 1)
            Array.Sort(TempCombo)
            For I = 0 To TempCombo.Count - 1
                TempArray = Split(TempCombo(I), ",")
                SpecList(I) = TempArray(0)
                TypeIDlist(I) = TempArray(1)
            Next I
        End If
        Exit Sub


' Closes the reader if it is open and reports the error; the lists keep whatever had been filled
' in before the error.
XLGetSpecBug:
        If tr IsNot Nothing Then tr.Close()
        MsgBox("Error getting list of bugs from data file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Saves every option as one line: check boxes as True or False, then the custom group and
    ''' field texts, then the name of the checked order button, then the type ID digit limit.
    ''' ReadCheckValues reads the lines back by position, so a change here must be made there in the
    ''' same place, including chkExportAsSingleDepth, which appears twice in both.
    ''' </summary>
    Public Sub WriteCheckValues()
        On Error GoTo XLWriteCheckboxBug
        ' False overwrites any earlier file instead of appending.
        Dim tw = New StreamWriter(BugWinDir & "\QuickExcelValues.txt", False)
        tw.WriteLine(ChkTVD_Samples.Checked)
        tw.WriteLine(chkTaxAbunds.Checked)
        tw.WriteLine(chkCore_Cutting.Checked)
        tw.WriteLine(chkTaxonPercentages.Checked)
        tw.WriteLine(chkAge.Checked)
        tw.WriteLine(chkMa.Checked)
        tw.WriteLine(chkZone.Checked)
        tw.WriteLine(chkEvent.Checked)
        tw.WriteLine(chkSequence.Checked)
        tw.WriteLine(chkBiostrat.Checked)
        tw.WriteLine(chkSecondaryComment.Checked)
        tw.WriteLine(chkTypeID.Checked)
        tw.WriteLine(chkColorGroups.Checked)
        tw.WriteLine(chkTotAbund.Checked)
        tw.WriteLine(chkDiversity.Checked)
        tw.WriteLine(chkLitho.Checked)
        tw.WriteLine(chkBathym.Checked)
        tw.WriteLine(chkThermMat.Checked)
        tw.WriteLine(chkTotalPlank.Checked)
        tw.WriteLine(chkTotalCalcBenth.Checked)
        tw.WriteLine(chkTotalAren.Checked)
        tw.WriteLine(chkTotalBenth.Checked)
        tw.WriteLine(chkSampStatus.Checked)
        tw.WriteLine(chkPreservation.Checked)
        tw.WriteLine(chkSampQual.Checked)
        tw.WriteLine(chkSampSize.Checked)
        tw.WriteLine(chkTime.Checked)
        tw.WriteLine(chkFootnotes.Checked)
        tw.WriteLine(chkUseZeroes.Checked)
        tw.WriteLine(chkExportAsSingleDepth.Checked)
        tw.WriteLine(chkPaleontID.Checked)
        tw.WriteLine(chkCoreSectInt.Checked)
        tw.WriteLine(chkScaleFactor.Checked)
        tw.WriteLine(chkExportAsSingleDepth.Checked)
        tw.WriteLine(chkCustomGroup1.Checked)
        tw.WriteLine(chkCustomGroup2.Checked)
        tw.WriteLine(chkCustomGroup3.Checked)
        tw.WriteLine(chkCustomGroup4.Checked)
        tw.WriteLine(chkCustomGroup5.Checked)
        tw.WriteLine(chkCustomField1.Checked)
        tw.WriteLine(chkCustomField2.Checked)
        tw.WriteLine(chkCustomField3.Checked)
        tw.WriteLine(chkCustomField4.Checked)
        tw.WriteLine(chkCustomField5.Checked)
        tw.WriteLine(chkBars.Checked)
        tw.WriteLine(cboCustomGroup1.Text)
        tw.WriteLine(txtCustomGroup1.Text)
        tw.WriteLine(cboCustomGroup2.Text)
        tw.WriteLine(txtCustomGroup2.Text)
        tw.WriteLine(cboCustomGroup3.Text)
        tw.WriteLine(txtCustomGroup3.Text)
        tw.WriteLine(cboCustomGroup4.Text)
        tw.WriteLine(txtCustomGroup4.Text)
        tw.WriteLine(cboCustomGroup5.Text)
        tw.WriteLine(txtCustomGroup5.Text)
        tw.WriteLine(txtCustomField1.Text)
        tw.WriteLine(txtCustomField2.Text)
        tw.WriteLine(txtCustomField3.Text)
        tw.WriteLine(txtCustomField4.Text)
        tw.WriteLine(txtCustomField5.Text)
        ' The stored text is the control's name, which ReadCheckValues compares against to pick
        ' the button.
        If rad1stDownHole.Checked = True Then tw.WriteLine(rad1stDownHole.Name)
        If rad1stUphole.Checked = True Then tw.WriteLine(rad1stUphole.Name)
        If radABC.Checked = True Then tw.WriteLine(radABC.Name)
        If radGroupByTypeID.Checked = True Then tw.WriteLine(radGroupByTypeID.Name)
        tw.WriteLine(txtRestrictTypeIDtoDigits.Text)
        tw.Close()
        Exit Sub
XLWriteCheckboxBug:
        If tw IsNot Nothing Then tw.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Does nothing when the settings file is absent, leaving the controls as they are.
    ''' </summary>
    Public Sub ReadCheckValues()
        On Error GoTo XLReadCheckboxBug
        Dim Temp As String
        If Not System.IO.File.Exists(BugWinDir & "\QuickExcelValues.txt") Then Exit Sub
        Dim tr = New System.IO.StreamReader(BugWinDir & "\QuickExcelValues.txt")
        ' The loop body runs at most once, because it reads the whole fixed layout and then exits.
        ' An empty file skips the loop and falls through into the handler code, which closes the
        ' reader.
        Do While tr.Peek <> -1
            Temp = tr.ReadLine()
            ' Each "True" or "False" line converts implicitly to Boolean. A line that fails to
            ' convert jumps to the handler, leaving earlier controls restored and later ones
            ' unchanged.
            ChkTVD_Samples.Checked = Temp
            Temp = tr.ReadLine()
            chkTaxAbunds.Checked = Temp
            Temp = tr.ReadLine()
            chkCore_Cutting.Checked = Temp
            Temp = tr.ReadLine()
            chkTaxonPercentages.Checked = Temp
            Temp = tr.ReadLine()
            chkAge.Checked = Temp
            Temp = tr.ReadLine()
            chkMa.Checked = Temp
            Temp = tr.ReadLine()
            chkZone.Checked = Temp
            Temp = tr.ReadLine()
            chkEvent.Checked = Temp
            Temp = tr.ReadLine()
            chkSequence.Checked = Temp
            Temp = tr.ReadLine()
            chkBiostrat.Checked = Temp
            Temp = tr.ReadLine()
            chkSecondaryComment.Checked = Temp
            Temp = tr.ReadLine()
            chkTypeID.Checked = Temp
            Temp = tr.ReadLine()
            chkColorGroups.Checked = Temp
            Temp = tr.ReadLine()
            chkTotAbund.Checked = Temp
            Temp = tr.ReadLine()
            chkDiversity.Checked = Temp
            Temp = tr.ReadLine()
            chkLitho.Checked = Temp
            Temp = tr.ReadLine()
            chkBathym.Checked = Temp
            Temp = tr.ReadLine()
            chkThermMat.Checked = Temp
            Temp = tr.ReadLine()
            chkTotalPlank.Checked = Temp
            Temp = tr.ReadLine()
            chkTotalCalcBenth.Checked = Temp
            Temp = tr.ReadLine()
            chkTotalAren.Checked = Temp
            Temp = tr.ReadLine()
            chkTotalBenth.Checked = Temp
            Temp = tr.ReadLine()
            chkSampStatus.Checked = Temp
            Temp = tr.ReadLine()
            chkPreservation.Checked = Temp
            Temp = tr.ReadLine()
            chkSampQual.Checked = Temp
            Temp = tr.ReadLine()
            chkSampSize.Checked = Temp
            Temp = tr.ReadLine()
            chkTime.Checked = Temp
            Temp = tr.ReadLine()
            chkFootnotes.Checked = Temp
            Temp = tr.ReadLine()
            chkUseZeroes.Checked = Temp
            Temp = tr.ReadLine()
            chkExportAsSingleDepth.Checked = Temp
            Temp = tr.ReadLine()
            chkPaleontID.Checked = Temp
            Temp = tr.ReadLine()
            chkCoreSectInt.Checked = Temp
            Temp = tr.ReadLine()
            chkScaleFactor.Checked = Temp
            Temp = tr.ReadLine()
            chkExportAsSingleDepth.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomGroup1.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomGroup2.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomGroup3.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomGroup4.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomGroup5.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomField1.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomField2.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomField3.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomField4.Checked = Temp
            Temp = tr.ReadLine()
            chkCustomField5.Checked = Temp
            Temp = tr.ReadLine()
            chkBars.Checked = Temp

            cboCustomGroup1.Text = tr.ReadLine()
            txtCustomGroup1.Text = tr.ReadLine()
            cboCustomGroup2.Text = tr.ReadLine()
            txtCustomGroup2.Text = tr.ReadLine()
            cboCustomGroup3.Text = tr.ReadLine()
            txtCustomGroup3.Text = tr.ReadLine()
            cboCustomGroup4.Text = tr.ReadLine()
            txtCustomGroup4.Text = tr.ReadLine()
            cboCustomGroup5.Text = tr.ReadLine()
            txtCustomGroup5.Text = tr.ReadLine()
            txtCustomField1.Text = tr.ReadLine()
            txtCustomField2.Text = tr.ReadLine()
            txtCustomField3.Text = tr.ReadLine()
            txtCustomField4.Text = tr.ReadLine()
            txtCustomField5.Text = tr.ReadLine()
            Temp = tr.ReadLine()
            ' The stored control name selects the order button; an unknown or blank line selects
            ' none.
            If Trim(Temp) = "rad1stDownHole" Then rad1stDownHole.Checked = True
            If Trim(Temp) = "rad1stUphole" Then rad1stUphole.Checked = True
            If Trim(Temp) = "radABC" Then radABC.Checked = True
            If Trim(Temp) = "radGroupByTypeID" Then radGroupByTypeID.Checked = True
            txtRestrictTypeIDtoDigits.Text = tr.ReadLine()
            tr.Close()
            Exit Sub
        Loop
XLReadCheckboxBug:
        ' Closes the reader without any message, so a bad settings file goes unreported.
        tr.Close()
    End Sub

End Class
