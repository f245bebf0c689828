Option Strict Off
Option Explicit On

Imports System.IO

Partial Friend Class frmQuikXL
    Inherits System.Windows.Forms.Form

#Region "Fields"

#End Region

#Region "Methods"
    Private Sub DoTaxa()
        On Error GoTo ErrHandler

        GetSpecs()

        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' With type IDs shown, they take row 2 and the taxon codes take row 3. Otherwise the
            ' codes go in row 2.
            ExRow = 3
        Else
            ExRow = 2
        End If

        If NumSpec <> 0 Then
            objSSRange = objSS.Range(objSS.Cells(ExRow, FirstSpecCol), objSS.Cells(ExRow, NumSpec + FirstSpecCol - 1))
            ' XL95 expects a different orientation value than later versions.
            If XL95 = True Then
                objSSRange.Orientation = 2
            Else
                objSSRange.Orientation = 90
            End If
            objSSRange.HorizontalAlignment = 3
            objSSRange.columnWidth = 5    'adjust column width
        Else
            ' With no taxa, this range is the single cell left of FirstSpecCol, and only its row
            ' height is set.
            objSSRange = objSS.Range(objSS.Cells(ExRow, FirstSpecCol - 1), objSS.Cells(ExRow, NumSpec + FirstSpecCol - 1))
            objSSRange.RowHeight = 120
        End If

        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' Text format is applied before the type IDs are written so that values like "00" keep
            ' their leading zero. It covers columns 1 to 800.
            objSSRange = objSS.Range(objSS.Cells(ExRow - 1, 1), objSS.Cells(ExRow - 1, 800))
            objSSRange.numberformat = "@"
        End If
        Dim I As Short
        If NumSpec <> 0 Then
            For I = 0 To (NumSpec - 1)   'write species codes
                X.Cells(ExRow, (I + FirstSpecCol)).Value = SpecList(I)
                'Write type ID
                If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
                    X.Cells(ExRow - 1, (I + FirstSpecCol)).Value = TypeIDlist(I)
                End If
            Next
            objSSRange = objSS.Range(objSS.Cells(ExRow, 1), objSS.Cells(ExRow, NumSpec + FirstSpecCol - 1))
            objSSRange.RowHeight = objSSRange.RowHeight + 5
        End If

        'Use "Taxon Percentages", if that option is checked
        If chkTaxonPercentages.Checked = True Then
            DrawBody_PCT()  'and write taxon distribution table
        Else
            DrawBody()  'and write taxon distribution table
        End If

        X.activewindow.Zoom = 50
        Beep()
        Exit Sub
ErrHandler:
        MsgBox(CStr(Err.Number) & "-" & ErrorToString(Err.Number))
        ' Each taxon takes one column, so large taxon lists get an extra hint.
        If NumSpec > 240 Then
            MsgBox(" You may have too many taxa... the maximum number of colums in Excel is 254")
        End If
    End Sub

    Private Sub Diversity()
        On Error GoTo ErrHandler

        Dim InString As String, CodeSpace As Integer
        Dim infile As StreamReader

        ' Diversity goes in the column after the last one used.
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        'Write heading
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        If XL95 = True Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = chkDiversity.Text
        ' Sample values start on the row below the heading.
        ExRow = ExRow + 1

        infile = New StreamReader("C:\BugWin\" & Project)
        While infile.Peek() <> -1    'Read a line from data file
            InString = infile.ReadLine
            If Strings.Left(InString, 1) = "@" Then    'new sample
                CodeSpace = 0
                ' The lines after an "@" header, up to the line starting with ".", belong to that
                ' sample.
                Do Until Strings.Left(InString, 1) = "." 'Read taxa list and count taxa
                    InString = infile.ReadLine
                    TypeID = Mid$(InString, 53, 2)
                    ' A taxon counts only if its line contains "[" and its type ID (characters
                    ' 53-54) is not "00", blank or "no" in any case.
                    If (CShort(InStr(InString, "[")) <> 0) And (TypeID <> "00") And (Trim$(TypeID) <> "") And (UCase$(TypeID) <> "NO") Then 'Don't count "invalid taxa in calculation"
                        CodeSpace = CodeSpace + 1                 'Count taxa
                    End If
                Loop
                ' A sample with no valid taxa gets an empty cell unless zeroes are requested.
                If (CodeSpace = 0) And (chkUseZeroes.CheckState = System.Windows.Forms.CheckState.Checked) Then
                    X.Cells(ExRow, CurrentCol).Value = 0
                Else
                    If CodeSpace <> 0 Then 'Write diversity value
                        X.Cells(ExRow, CurrentCol).Value = CodeSpace
                    End If
                End If
                ' The row advances even when nothing is written, so each sample keeps its own row.
                ExRow = ExRow + 1
            End If
        End While
        infile.Close()
        objSSRange = objSS.Range(objSS.Cells(1, CurrentCol), objSS.Cells(1500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        Exit Sub
ErrHandler:
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))
    End Sub

#End Region
End Class
