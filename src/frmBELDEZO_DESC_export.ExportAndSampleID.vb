' Builds a new Excel workbook through late-bound COM automation from a descriptive sample file.
' The click handler resets the shared column counters, starts Excel and calls one writer routine
' per checked box in a fixed order, so that order decides the column layout. The routines share X,
' objSS, objSSRange, CurrentCol, ExRow, NumSpec and FirstSpecCol. SampleID reads the project file
' record by record, and DoTaxa writes the taxon header row before handing the body to DrawBody.
Imports System.IO
Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        ' On any error the message is shown and the module's COM references are set to Nothing.
        On Error GoTo DiaErr1
        FirstSpecCol = 1
        CurrentCol = 1
        NumSpec = 0

        X = CreateObject("Excel.Application")
        objWorkBook = X.WorkBooks.Add
        objSS = X.ActiveWorkbook.ActiveSheet
        objSS.pagesetup.PrintGridlines = True

        ' Val reads the leading number of the version string, so "8.0" gives 8 and sets XL97, and
        ' anything up to 7 sets XL95. DoTaxa uses XL95 to pick the header rotation code.
        If Val(X.Application.Version) > 7.0 Then
            XL97 = True
        Else
            XL95 = True
        End If

        X.Application.Visible = True

        ' Each writer writes at CurrentCol, so the order of these calls is the left-to-right order
        ' of the columns.
        If chkBELDEZO_SampleID.CheckState = CheckState.Checked Then SampleID()

        If chkTop_cm.CheckState = CheckState.Checked Then Top_cm()
        If chkBottom_cm.CheckState = CheckState.Checked Then Bottom_cm()
        If chkTopDepth_m.CheckState = CheckState.Checked Then TopDepth_m()
        If chkBottomDepth_m.CheckState = CheckState.Checked Then BottomDepth_m()

        If chkZoneNameShort.CheckState = CheckState.Checked Then ZoneNameShort()
        If chkZoneName.CheckState = CheckState.Checked Then ZoneName()
        If chkDatumName.CheckState = CheckState.Checked Then DatumName()

        If chkUpperGenusSpecies.CheckState = CheckState.Checked Then GenSpecUpper()
        If chkLowerGenusSpecies.CheckState = CheckState.Checked Then GenSpecLower()

        If chkPreservation.CheckState = CheckState.Checked Then Preservation()
        If chkGroupAbundance.CheckState = CheckState.Checked Then GroupAbundance()
        If chkFossilAbunds.CheckState = CheckState.Checked Then
            ' With CurrentCol at 5 and NumSpec at 20 after DoTaxa, the next writer starts at
            ' column 25.
            FirstSpecCol = CurrentCol
            DoTaxa()
            CurrentCol = FirstSpecCol + NumSpec
        End If

        If chkBELDEZO_Comments.CheckState = CheckState.Checked Then Comments()
        If chkBELDEZO_FileData.CheckState = CheckState.Checked Then FileData()
        Exit Sub
DiaErr1:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & "", vbExclamation, "Excel")
        X = Nothing
        objWorkBook = Nothing
        objSS = Nothing
        objSSRange = Nothing
    End Sub

    Sub SampleID()
        ' This subroutine writes sample information : BELDEZO sample ID to Excel file
        On Error GoTo SAMPLEERR
        ' Resetting to 1 puts sample IDs in the first column, which is why this writer is called
        ' first.
        CurrentCol = 1
        ' Row 1 holds the headers, so data starts at row 2.
        If chkBELDEZO_SampleID.CheckState = CheckState.Checked Then ExRow = 2


        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(2, CurrentCol))
        objSSRange.columnWidth = 35
        objSSRange.HorizontalAlignment = 1
        X.Cells(1, CurrentCol).Value = "Sample"

        Dim fileReader As System.IO.StreamReader
        fileReader = New System.IO.StreamReader(BugWinDir & "\" & Project)
        Dim stringReader As String
        While fileReader.Peek <> -1
            stringReader = fileReader.ReadLine()
            ' A record runs from a line starting with "@" to a line starting with "."; only its
            ' first BELDEZO SAMPLE ID line is written.
            If Strings.Left(stringReader, 1) = "@" Then
                Do While Strings.Left(stringReader, 1) <> "." AndAlso fileReader.Peek <> -1
                    stringReader = fileReader.ReadLine
                    ' The padding keeps Substring(0, 17) from throwing on lines shorter than 17
                    ' characters.
                    stringReader = stringReader & "                                      "
                    If UCase$(stringReader.Substring(0, 17)) = "BELDEZO SAMPLE ID" Then
                        ' Mid$ counts from 1, so this skips the 17-character label plus one
                        ' separator character.
                        stringReader = Trim$(Mid$(stringReader, 19))
                        X.Cells(ExRow, CurrentCol).Value = stringReader
                        Exit Do
                    End If
                Loop
                ' The row advances once per record even when no sample ID line was found. This
                ' keeps one row per record.
                ExRow = ExRow + 1
            End If
        End While
        fileReader.Close()

        ' Alignment is applied from the first row after the last record down to row 500.
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        ' The next selected writer moves one column to the right.
        CurrentCol = CurrentCol + 1

        Exit Sub

SAMPLEERR:
        ' Closes the reader before reporting the error, so the file is not left open.
        If fileReader IsNot Nothing Then fileReader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & "")
    End Sub
    Private Sub DoTaxa()
        On Error GoTo DoTaxaErr
        Dim L As Short
        ' The header block below depends on NumSpec and SpecList as they stand after this call.
        Call GetMiniDicTaxa()

        If NumSpec <> 0 Then
            'This is for the column header text to rotated 1 = 90, 2 = 180
            objSSRange = objSS.Range(objSS.Cells(1, FirstSpecCol), objSS.Cells(1, NumSpec + FirstSpecCol - 1))
            ' The Excel 95 path uses orientation code 2, and later versions take a rotation angle
            ' of 90.
            If XL95 = True Then
                objSSRange.Orientation = 2
            Else
                objSSRange.Orientation = 90
            End If

            objSSRange.HorizontalAlignment = 3
            objSSRange.columnWidth = 5
        End If
        If NumSpec <> 0 Then
            ' The loop runs from 0 to NumSpec inclusive, so SpecList(0) lands at CurrentCol, which
            ' equals FirstSpecCol here.
            For L = 0 To NumSpec
                X.Cells(1, L + CurrentCol).Value = SpecList(L)
            Next
        End If
        Call DrawBody()
        X.activewindow.Zoom = 50
        Beep()
        Exit Sub
DoTaxaErr:
        MsgBox(Err.Number & "-" & ErrorToString(Err.Number))
        ' A long taxon list is reported as a likely cause once more than 240 taxa were counted.
        If NumSpec > 240 Then
            MsgBox(" You may have too many taxa... the maximum number of colums in Excel is 254")
        End If
    End Sub
End Class
