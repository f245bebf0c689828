' Writes columns of an Excel worksheet from the project data file, where each sample is a block
' that starts at a line beginning "@" and ends at a line beginning ".". GroupAbundance and
' Comments each fill one column at CurrentCol with one row per block from row 2, then advance
' CurrentCol. DrawBody instead spreads species values across the columns from FirstSpecCol.
' Abundance numbers become symbols through the ten TaxLo/TaxHi ranges shared with the rest of the
' form. On error, each method closes its reader and shows the error in a message box.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form
    'Dimension variables

    Sub GroupAbundance()
        On Error GoTo ErrorHandler

        ' Row 1 holds the header, so the first sample block writes to row 2.
        ExRow = 2

        objSSRange = objSS.Range(objSS.Cells(1, CurrentCol), objSS.Cells(1, CurrentCol))
        objSSRange.columnWidth = 10
        ' The header cell is turned vertical, and the XL95 flag picks which orientation value is
        ' passed.
        If XL95 = True Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If

        objSSRange.HorizontalAlignment = 3
        X.Cells(1, CurrentCol).Value = "Group Abundance"

        Dim FileName As String
        Dim tmp As String
        Dim positn As Integer

        FileName = BugWinDir & "\" & Module1.Project
        Dim ReadFile As New System.IO.StreamReader(FileName)
        Do While ReadFile.Peek <> -1
            tmp = ReadFile.ReadLine
            If VB.Left(tmp, 1) = "@" Then
                Do While VB.Left(tmp, 1) <> "." AndAlso ReadFile.Peek <> -1
                    tmp = ReadFile.ReadLine()

                    ' The padding lets the fixed-position Substring reads below work on lines
                    ' shorter than the layout.
                    tmp = tmp & "                                "
                    If UCase(tmp.Substring(0, 15)) = "TOTAL ABUNDANCE" Then
                        ' Zero-based positions 44–48 hold the total. Val reads its leading number,
                        ' so "  12 " gives 12.
                        tmp = tmp.Substring(44, 5)

                        ' A value writes for every range that contains it, so with overlapping
                        ' ranges the last match wins. With no match, the cell stays empty.
                        For positn = 0 To 9
                            If Val(tmp) >= TaxLo(positn) And Val(tmp) <= TaxHi(positn) Then
                                X.Cells(ExRow, CurrentCol).Value = TaxAbundSymb(positn) + " " + "[" + txtGrpAbundCode.Text + "]"
                            End If
                        Next
                        ' Only the first TOTAL ABUNDANCE line of a block is used. The outer loop
                        ' skips the remaining lines, since they don't begin with "@".
                        Exit Do
                    End If
                Loop
                ' The row advances for every block, even one with no total line, so rows stay
                ' aligned with samples across columns.
                ExRow = ExRow + 1
            End If
        Loop
        ReadFile.Close()
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        ' Moves to the next column so the next column writer doesn't overwrite this one.
        CurrentCol = CurrentCol + 1

        Exit Sub
ErrorHandler: 'General error handler.
        If ReadFile IsNot Nothing Then ReadFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Sub DrawBody()
        On Error GoTo ErrorHandler
        Dim RowNew As Short
        Dim FindSpec As String
        Dim SortTaxAbund As String
        Dim TaxPosition As Integer
        Dim Tmp As String
        'Open genus_species data file
        Dim InData As System.IO.StreamReader

        objSSRange = objSS.Range(objSS.Cells(1, 1), objSS.Cells(1, 1))
        '- Open genus_species data file
        InData = New System.IO.StreamReader(BugWinDir & "\" & Module1.Project)

        'Dump data file to spreadsheet
        ExRow = 1
        Do While InData.Peek <> -1
            Tmp = InData.ReadLine
            If VB.Left(Tmp, 1) = "@" Then
                ' ExRow starts at 1 and is incremented before any data, so the first block lands
                ' on row 2, matching the other methods.
                ExRow = ExRow + 1
                Do While VB.Left(Tmp, 1) <> "." AndAlso InData.Peek <> -1
                    Tmp = InData.ReadLine()
                    If VB.Left(Tmp, 1) = "=" Or VB.Left(Tmp, 1) = "-" Then
                        ' The Mid calls are 1-based: characters 2–33 hold the species name, and
                        ' 45–49 hold the abundance. These are the same columns as zero-based
                        ' Substring(44, 5) in GroupAbundance.
                        FindSpec = VB.Mid(Tmp, 2, 32)
                        SortTaxAbund = VB.Mid(Tmp, 45, 5)

                        ' This is a linear search of SpecList by trimmed name. A match at index 3
                        ' with FirstSpecCol 5 writes to column 8, and names not in the list are
                        ' ignored.
                        For RowNew = 0 To NumSpec
                            If VB.Trim(SpecList(RowNew)) = VB.Trim(FindSpec) Then
                                'Write out taxon abundance value
                                For TaxPosition = 0 To 9
                                    If Val(SortTaxAbund) >= TaxLo(TaxPosition) And Val(SortTaxAbund) <= TaxHi(TaxPosition) Then
                                        X.Cells(ExRow, RowNew + FirstSpecCol).Value = TaxAbundSymb(TaxPosition) + " " + "[" + txtBodyCode.Text + "]"
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                    End If
                Loop
            End If
        Loop
        '- Close Taxalist data file
        InData.Close()
        ' Formats every species column, from FirstSpecCol through FirstSpecCol + NumSpec.
        objSSRange = objSS.Range(objSS.Cells(1, FirstSpecCol), objSS.Cells(500, FirstSpecCol + NumSpec))
        objSSRange.columnWidth = 8
        objSSRange.HorizontalAlignment = 3
        Exit Sub
ErrorHandler: 'General error handler.
        If InData IsNot Nothing Then InData.Close()
        MsgBox(Err.Number & "-" & ErrorToString(Err.Number))
    End Sub


    Sub Comments()
        On Error GoTo ErrorHandler

        ExRow = 2
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(Module1.NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 30
        objSSRange.HorizontalAlignment = 3
        X.Cells(1, CurrentCol).Value = "Comments"

        Dim FileName As String
        Dim Tmp As String

        FileName = BugWinDir & "\" & Module1.Project
        Dim ReadFile As New System.IO.StreamReader(FileName)
        Do While ReadFile.Peek <> -1
            Tmp = ReadFile.ReadLine
            If VB.Left(Tmp, 1) = "@" Then
                Do While VB.Left(Tmp, 1) <> "." AndAlso ReadFile.Peek <> -1
                    Tmp = ReadFile.ReadLine()
                    ' The padding keeps Substring(0, 24) from failing on short lines.
                    Tmp = Tmp & "                           "
                    If UCase(Tmp.Substring(0, 24)) = "BELDEZO BIOSTRAT COMMENT" Then
                        ' Skips the 24-character tag and one separator, and the trim drops the
                        ' padding added above.
                        Tmp = VB.Trim(VB.Mid(Tmp, 26))
                        X.Cells(ExRow, CurrentCol).Value = Tmp
                        ' Only the first comment line in a block is written.
                        Exit Do
                    End If
                Loop
                ' The row advances per block even when the block has no comment, so the rows stay
                ' aligned with the other columns.
                ExRow = ExRow + 1
            End If
        Loop
        ReadFile.Close()
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        CurrentCol = CurrentCol + 1

        Exit Sub
ErrorHandler: 'General error handler.
        If ReadFile IsNot Nothing Then ReadFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

End Class
