' Builds an Excel sheet of taxon counts per sample from the project data file. DoTaxa writes the
' species code header, plus an optional Type ID row above it, then calls DrawBody or DrawBody_PCT
' for the table body. Diversity and GroupTotal each add one summary column: they advance the
' shared CurrentCol, write a heading, then scan the file and write one row for each "@" sample
' block, which ends at a "." line. The header sits on row 3 when Type IDs are shown and on row 2
' otherwise, so sample rows start just below it.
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

        ' NumSpec, SpecList and TypeIDlist are read below only after GetSpecs has run.
        GetSpecs()

        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If

        If NumSpec <> 0 Then
            ' The range covers the header cells of all species. For example, FirstSpecCol 3 and
            ' NumSpec 10 give columns 3 to 12 of ExRow.
            objSSRange = objSS.Range(objSS.Cells(ExRow, FirstSpecCol), objSS.Cells(ExRow, NumSpec + FirstSpecCol - 1))
            If XL95 = True Then
                objSSRange.Orientation = 2
            Else
                objSSRange.Orientation = 90
            End If
            objSSRange.HorizontalAlignment = 3
            objSSRange.columnWidth = 5    'adjust column width
        Else
            ' With NumSpec 0, both ends fall on column FirstSpecCol - 1, so only that one cell's
            ' row is made 120 tall.
            objSSRange = objSS.Range(objSS.Cells(ExRow, FirstSpecCol - 1), objSS.Cells(ExRow, NumSpec + FirstSpecCol - 1))
            objSSRange.RowHeight = 120
        End If

        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' The Type ID row gets text format in columns 1 to 800, so codes such as "00" keep
            ' their leading zeros.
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
            ' Once the codes are written, the header row is made 5 points taller.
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
        ' The extra warning appears only when the error came with more than 240 species.
        If NumSpec > 240 Then
            MsgBox(" You may have too many taxa... the maximum number of colums in Excel is 254")
        End If
    End Sub

    Private Sub Diversity()
        On Error GoTo ErrHandler

        Dim InString As String, CodeSpace As Integer
        Dim infile As StreamReader

        ' Each call claims the next free column, so the order of the summary calls decides the
        ' column order.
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
        ExRow = ExRow + 1

        ' The data file is opened again for each column and read from the start.
        infile = New StreamReader(BugWinDir & "\" & Project)
        While infile.Peek() <> -1    'Read a line from data file
            InString = infile.ReadLine
            If Strings.Left(InString, 1) = "@" Then    'new sample
                CodeSpace = 0
                ' The inner loop also consumes the closing "." line, so the outer loop resumes at
                ' the line after the block.
                Do Until Strings.Left(InString, 1) = "." OrElse infile.Peek() = -1 'Read taxa list and count taxa
                    InString = infile.ReadLine
                    ' A line shorter than 53 characters gives an empty Type ID, which the test
                    ' below excludes.
                    TypeID = Mid$(InString, 53, 2)
                    ' A taxon line is counted only if it contains "[" and its Type ID is not "00",
                    ' blank or "NO" (in any case).
                    If (CShort(InStr(InString, "[")) <> 0) And (TypeID <> "00") And (Trim$(TypeID) <> "") And (UCase$(TypeID) <> "NO") Then 'Don't count "invalid taxa in calculation"
                        CodeSpace = CodeSpace + 1                 'Count taxa
                    End If
                Loop
                ' A zero count is written as 0 only when chkUseZeroes is checked; otherwise the
                ' cell stays blank. ExRow still advances, so rows stay aligned with samples.
                If (CodeSpace = 0) And (chkUseZeroes.CheckState = System.Windows.Forms.CheckState.Checked) Then
                    X.Cells(ExRow, CurrentCol).Value = 0
                Else
                    If CodeSpace <> 0 Then 'Write diversity value
                        X.Cells(ExRow, CurrentCol).Value = CodeSpace
                    End If
                End If
                ExRow = ExRow + 1
            End If
        End While
        infile.Close()
        ' All cells in rows 1 to 1500 of this column are centered.
        objSSRange = objSS.Range(objSS.Cells(1, CurrentCol), objSS.Cells(1500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        Exit Sub
ErrHandler:
        ' The reader is closed here too, so a failed read does not leave the file open.
        If infile IsNot Nothing Then infile.Close()
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub TotAbund()
        GroupTotal(chkTotAbund.Text)
    End Sub

    Private Sub TotalPlank()
        GroupTotal(chkTotalPlank.Text, PlankCod)
    End Sub

    Private Sub TotalBenth()
        ' Two prefixes are passed, so a taxon matching either one is added to the benthic total.
        GroupTotal(chkTotalBenth.Text, CalcBenthCod, ArenBenthCod)
    End Sub

    Private Sub TotalArenBenth()
        GroupTotal(chkTotalAren.Text, ArenBenthCod)
    End Sub

    Private Sub TotalCalcBenth()
        GroupTotal(chkTotalCalcBenth.Text, CalcBenthCod)
    End Sub

    Private Sub CustomGroup1()
        ' An empty text box gives a single "" code. The "" check in GroupTotal skips it, so every
        ' sample totals 0.
        GroupTotal(cboCustomGroup1.Text, Trim(txtCustomGroup1.Text))
    End Sub

    Private Sub CustomGroup2()
        GroupTotal(cboCustomGroup2.Text, Trim(txtCustomGroup2.Text))
    End Sub

    Private Sub CustomGroup3()
        GroupTotal(cboCustomGroup3.Text, Trim(txtCustomGroup3.Text))
    End Sub

    Private Sub CustomGroup4()
        GroupTotal(cboCustomGroup4.Text, Trim(txtCustomGroup4.Text))
    End Sub

    Private Sub CustomGroup5()
        GroupTotal(cboCustomGroup5.Text, Trim(txtCustomGroup5.Text))
    End Sub

    ''' <summary>
    ''' Like Diversity, takes the next column, heads it and writes one value per sample: the sum of
    ''' the counts (columns 45-49) of the "=" taxon lines. With codes given, only taxa whose Type ID
    ''' (from column 53) starts with one of them are summed.
    ''' </summary>
    Private Sub GroupTotal(ByVal Heading As String, ByVal ParamArray Codes() As String)
        On Error GoTo ErrHandler

        Dim InString As String, Total As Long, Code As String
        Dim infile As StreamReader

        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        If XL95 = True Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = Heading
        ExRow = ExRow + 1

        infile = New StreamReader(BugWinDir & "\" & Project)
        While infile.Peek() <> -1
            InString = infile.ReadLine
            If Strings.Left(InString, 1) = "@" Then
                Total = 0
                Do Until Strings.Left(InString, 1) = "." OrElse infile.Peek() = -1
                    InString = infile.ReadLine
                    If Strings.Left(InString, 1) = "=" Then
                        ' With no codes (TotAbund), every "=" line in the block is summed.
                        If Codes.Length = 0 Then
                            ' Val reads the count from columns 45 to 49. Text that is not a number
                            ' adds 0.
                            Total = Total + Val(Mid(InString, 45, 5))
                        Else
                            For Each Code In Codes
                                ' This is a prefix match: code "A" matches any Type ID starting
                                ' with "A". Exit For stops a line that matches several codes from
                                ' being added more than once.
                                If Code <> "" And Mid(InString, 53, Len(Code)) = Code Then
                                    Total = Total + Val(Mid(InString, 45, 5))
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                Loop
                ' As in Diversity, a zero total is written only when chkUseZeroes is checked.
                If (Total = 0) And (chkUseZeroes.CheckState = System.Windows.Forms.CheckState.Checked) Then
                    X.Cells(ExRow, CurrentCol).Value = 0
                Else
                    If Total <> 0 Then X.Cells(ExRow, CurrentCol).Value = Total
                End If
                ExRow = ExRow + 1
            End If
        End While
        infile.Close()
        objSSRange = objSS.Range(objSS.Cells(1, CurrentCol), objSS.Cells(1500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        Exit Sub
ErrHandler:
        If infile IsNot Nothing Then infile.Close()
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))
    End Sub

#End Region
End Class
