' Builds an Excel summary sheet through late-bound COM from a project text file in BugWinDir,
' driven by two 25-row grids of labels with check flags. Header lines whose label matches a
' checked well-info row become lines from sheet row 4 down. Checked rows of the columns grid, in
' grid order, become the column headings. Each "@" sample block then becomes one data row. Load
' fills the grids from XL_Summary.fil or from defaults, and SaveSettings writes them back in the
' same section order. SaveSettings runs before every export and when the form closes through
' Button2.
Imports System.IO

Public Class frmXL_Summary
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim k1 As Integer


        Dim Excel, ExcelSheet As Object
        Dim Temp As String = ""
        Dim TestLine As String = ""
        Dim KttX As Integer
        Dim Length_items As Integer
        Dim str_import As String
        Dim strXL As String
        Dim intcolcnt As Integer
        Dim intRowCnt As Integer
        Dim objXL_Get As Object
        Dim k2 As Integer
        ' Any runtime error jumps to L17, which closes the project reader if it was opened and
        ' reports the error number and its message.
        On Error GoTo L17

        Dim k As Integer
        Dim strItem As String
        Dim strCheck As String
        Dim ItemAnalyzed As String = ""
        Dim At_Sign_Chars As Integer
        Dim Well_Info As Integer
        Dim Columns_to_print As Integer
        Dim Dash_loc As Integer
        Dim At_Sign_Location As Integer = 0
        Dim Columns_to_print_item As String
        Dim TestArray() As String
        Dim SampleData(,) As String
        ' The row count is read before SaveSettings, which only writes the grids out, so the loop
        ' bound matches the grid as shown.
        Length_items = dgvWell_Info.RowCount
        ' Settings are saved before Excel is started, so the current grid contents persist even if
        ' the export later fails.
        SaveSettings()

        ' Late binding needs Excel to be installed. Every member call below is resolved at run
        ' time, so a misspelled member only fails when it runs.
        Excel = CreateObject("Excel.Application")
        Excel.WorkBooks.Add()
        ExcelSheet = Excel.ActiveWorkbook.ActiveSheet
        ExcelSheet.pagesetup.PrintGridlines = True
        Temp = Val(Excel.Application.Version)
        Excel.Application.Visible = True

        ' Row 1, spanning columns A to E, holds the bold centered title. Setting the column width
        ' here applies width 25 to all five columns.
        With ExcelSheet.Range(ExcelSheet.Cells(1, 1), ExcelSheet.Cells(1, 5))
            .columnwidth = 25
            .MergeCells = True
            .font.bold = True
            .font.size = 14
            .HorizontalAlignment = 3
        End With

        With ExcelSheet.Range(ExcelSheet.Cells(2, 1), ExcelSheet.Cells(2, 3))
            .MergeCells = True
        End With


        ' The subheader colour follows whichever radio button is checked. If none is checked, the
        ' cell keeps Excel's default colour.
        If RadRed.Checked = True Then
            With ExcelSheet.Range(ExcelSheet.Cells(2, 1), ExcelSheet.Cells(2, 3))
                .font.color = Color.Red
            End With
        End If

        If RadBlack.Checked = True Then
            With ExcelSheet.Range(ExcelSheet.Cells(2, 1), ExcelSheet.Cells(2, 3))
                .font.color = Color.Black
            End With
        End If

        If RadBlue.Checked = True Then
            With ExcelSheet.Range(ExcelSheet.Cells(2, 1), ExcelSheet.Cells(2, 3))
                .font.color = Color.Blue
            End With
        End If

        With ExcelSheet.Range(ExcelSheet.Cells(3, 1), ExcelSheet.Cells(3, 3))
            .MergeCells = True
        End With


        ' The title is the project file name up to its first dot; for example, "Well7.txt" gives
        ' "Well7 Summary". A name with no dot makes k zero, so Substring gets length -1 and the
        ' error handler runs.
        k = InStr(Project, ".")
        strItem = Project.Substring(0, k - 1)
        Excel.Cells(1, 1).Value = strItem & " Summary"
        Excel.Cells(2, 1).Value = TxtSubHeader.Text

        ' One reader serves both passes. The header loop consumes lines up to the " @@@" marker,
        ' and the sample loop continues from the line after it.
        Dim WELL As StreamReader = New StreamReader(BugWinDir & "\" & Project)
        Well_Info = 0

        strCheck = ""
        ItemAnalyzed = ""
        KttX = 4
LOOP_Well_Info:
        ' Well_Info never changes, so this loop ends only at end of file or at the " @@@" marker.
        ' Each GoTo back to the label re-enters the loop to read the next line.
        Do Until Well_Info = 1
            str_import = WELL.ReadLine
            If str_import Is Nothing Then Exit Do
            If Trim(str_import) = "" Then GoTo LOOP_Well_Info
            If str_import.Substring(0, 4) = " @@@" Then Exit Do
            str_import = str_import & "                                "
            ' InStr is 1-based, so Dash_loc - 1 is the label length. For example, "  Area : North"
            ' gives the label "AREA" and the value "NORTH", written as "AREA: NORTH".
            Dash_loc = InStr(str_import, ":")
            If Dash_loc = 0 Then GoTo LOOP_Well_Info
            ItemAnalyzed = UCase(Trim(str_import.Substring(0, Dash_loc - 1)))

            For k = 0 To Length_items - 1

                ' Unchecked rows are passed over, so only checked rows can match a header item.
                If dgvWell_Info.Rows(k).Cells(0).Value = False Then Continue For

                strXL = UCase(dgvWell_Info.Rows(k).Cells(1).Value)
                strCheck = Trim(strXL)


                If strCheck = "" Then Continue For
                ' Both sides are upper-cased, so the match ignores case. The first matching
                ' checked row writes one line and jumps to the next file line. As a result,
                ' duplicate grid labels give one line, and output order follows the file, not the
                ' grid.
                If ItemAnalyzed = strCheck Then
                    TestLine = UCase(Trim(Mid(str_import, Dash_loc + 1)))
                    ' Each header line is merged across A to C. Output starts at row 4 because
                    ' rows 1 to 3 hold the title, the subheader and an empty merged row.
                    ExcelSheet.Range(ExcelSheet.Cells(KttX, 1), ExcelSheet.Cells(KttX, 3)).MergeCells = True
                    Excel.Cells(KttX, 1).Value = strCheck & ": " & TestLine
                    KttX = KttX + 1

                    GoTo LOOP_Well_Info
                End If
            Next

        Loop

        ' Slots 0 to 25 can hold one label for each of the 25 grid rows.
        ReDim TestArray(25)
        Columns_to_print = 0

        For k = 0 To dgvColumns.RowCount - 1
            If dgvColumns.Rows(k).Cells(0).Value = True Then
                TestArray(Columns_to_print) = dgvColumns.Rows(k).Cells(1).Value
                Columns_to_print = Columns_to_print + 1
            End If
        Next

        ' Two rows are left blank after the header block. For example, three header lines leave
        ' KttX at 7, so the headings go on row 9.
        intRowCnt = KttX + 2

        intcolcnt = 0
        objXL_Get = ""
        strCheck = ""
        ' "Sample Depth" spans A and B, which later receive the two halves of each "@" line.
        ' Selected columns therefore start at column C, index k + 3.
        ExcelSheet.Range(ExcelSheet.Cells(intRowCnt, 1), ExcelSheet.Cells(intRowCnt, 2)).MergeCells = True
        Excel.Cells(intRowCnt, 1).Value = "Sample Depth"
        With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt, 1), ExcelSheet.Cells(intRowCnt, 1))
            .columnwidth = 8
        End With
        With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt, 2), ExcelSheet.Cells(intRowCnt, 2))
            .columnwidth = 8
        End With

        For k = 0 To Columns_to_print - 1
            Excel.Cells(intRowCnt, k + 3).Value = TestArray(k)
            ' Whole-row formatting makes the entire heading row centered, bold and autofit,
            ' whatever the range bounds are.
            With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt, k + 2), ExcelSheet.Cells(intRowCnt, k + 3))
                .entirerow.horizontalalignment = 3
                .entirerow.autofit()
                .entirerow.font.bold = True
            End With

            ItemAnalyzed = TestArray(k)
            ' Formatting matches the label text exactly, including case, and applies down to row
            ' 500. Labels not listed here, such as "Zone", keep Excel's defaults.
            Select Case ItemAnalyzed

                Case "Biostrat Comments"
                    With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt + 1, k + 3), ExcelSheet.Cells(500, k + 3))
                        .columnwidth = 60
                        .font.size = 11
                        .WrapText = True
                        .entirerow.autofit()
                    End With
                Case "Sample - TVD"
                    With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt + 1, k + 3), ExcelSheet.Cells(500, k + 3))
                        .columnwidth = 15
                        .entirerow.autofit()

                    End With
                Case "Secondary Comment"
                    With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt + 1, k + 3), ExcelSheet.Cells(500, k + 3))
                        .columnwidth = 25
                        .font.size = 11
                        .WrapText = True
                        .entirerow.autofit()

                    End With

                Case "Age"
                    With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt + 1, k + 3), ExcelSheet.Cells(500, k + 3))
                        .columnwidth = 15
                        .entirerow.autofit()

                    End With
                Case "Event"
                    With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt + 1, k + 3), ExcelSheet.Cells(500, k + 3))
                        .columnwidth = 35
                        .entirerow.autofit()

                    End With
                Case "Ma"
                    With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt + 1, k + 3), ExcelSheet.Cells(500, k + 3))
                        .columnwidth = 15
                        .entirecolumn.horizontalalignment = 2

                    End With
                Case "Sample Preservation"
                    With ExcelSheet.Range(ExcelSheet.Cells(intRowCnt, k + 3), ExcelSheet.Cells(intRowCnt, k + 3))
                        .columnwidth = 15
                        .entirecolumn.horizontalalignment = 3
                        .WrapText = True
                    End With
            End Select

        Next
        '================================================================================================
        ReDim SampleData(500, 25)
        At_Sign_Location = 0
        At_Sign_Chars = 0

        ItemAnalyzed = ""
        strCheck = ""
        ' The first data row is saved in k1, so the write pass can restart there after the sparse
        ' parse.
        intRowCnt = intRowCnt + 1
        k1 = intRowCnt

        ' The row index advances for every outer line read, including lines that are not "@"
        ' lines. Filled SampleData rows are therefore sparse, and the write pass closes the gaps.
        ' The first index is the sheet row number, and index c maps to sheet column c + 1.
        Do While WELL.Peek() <> -1
            strXL = WELL.ReadLine
            If strXL.StartsWith("@") Then
                ' The text after "@" is split at its first dash; for example, "@ 1000 - 1030"
                ' stores "1000" and "1030". With no dash, or nothing after it, the whole text goes
                ' in the first column and the second stays empty.
                Temp = Trim(Mid(strXL, 2))
                strCheck = ""
                At_Sign_Chars = InStr(Temp, "-")
                If At_Sign_Chars <> 0 Then
                    ItemAnalyzed = Temp.Substring(0, At_Sign_Chars - 1)
                    strCheck = Mid(Temp, At_Sign_Chars + 1)
                End If
                If Trim(strCheck) = "" Then
                    ItemAnalyzed = Temp
                End If
                At_Sign_Location = At_Sign_Location + 1
                SampleData(intRowCnt, 0) = Trim(ItemAnalyzed)
                SampleData(intRowCnt, 1) = Trim(strCheck)

LOOP_at_sign:
                ' Each block runs until a line starting with "." or end of file. The padding keeps
                ' Substring(0, 1) valid on empty lines. Lines starting with "=" or "-" are
                ' skipped.
                Do

                    strXL = WELL.ReadLine
                    If strXL Is Nothing Then Exit Do
                    strXL = strXL & "       "
                    If strXL.Substring(0, 1) = "." Then Exit Do
                    If strXL.Substring(0, 1) = "=" Or strXL.Substring(0, 1) = "-" Then GoTo LOOP_at_sign
                    ' Each line is tried against the selected columns in order, and the first
                    ' match stores its value and moves to the next line. A later line with the
                    ' same label overwrites the earlier value. The label before the colon is not
                    ' trimmed, so "Age :" does not match "Age".
                    For k = 0 To Columns_to_print - 1

                        strItem = TestArray(k)
                        ' For the "Biostrat Comments" column, a line starting with "!" is stored
                        ' without its "!". Unlike other columns, it needs no label.
                        If TestArray(k) = "Biostrat Comments" Then
                            If strXL.Substring(0, 1) = "!" Then
                                SampleData(intRowCnt, k + 2) = Trim(strXL.Substring(1))
                                GoTo LOOP_at_sign
                            End If
                        End If
                        Dash_loc = InStr(strXL, ":")
                        If Dash_loc <> 0 Then
                            Columns_to_print_item = strXL.Substring(0, Dash_loc - 1)

                            If UCase(strItem) = UCase(Columns_to_print_item) Then
                                strXL = Mid(strXL, Dash_loc + 1)
                                SampleData(intRowCnt, k + 2) = Trim(strXL)

                                GoTo LOOP_at_sign
                            End If
                        End If
                    Next k

                Loop

            End If
            intRowCnt = intRowCnt + 1

        Loop

        Dim checkitem2 As Boolean = False
        Dim checkitems As Integer = 0
        Dim checkItems3 As Integer = 0
        intRowCnt = k1
        ' A sample row is written only if one of indices 2 to 8, the first seven selected columns,
        ' is non-empty. Unset entries compare equal to "" in VB, so they count as empty. A written
        ' row copies indices 0 to 24 into columns A to Y and moves down one row. For example,
        ' SampleData(12, 4) = "Late" writes row 12 at row k1.
        For k2 = 0 To UBound(SampleData, 1)
            checkItems3 = 2
            Do While checkItems3 <= 8
                If SampleData(k2, checkItems3) <> "" Then checkitem2 = True
                If checkitem2 = True Then

                    checkitems = 0
                    Do

                        Excel.Cells(intRowCnt, checkitems + 1).Value = SampleData(k2, checkitems)
                        checkitems = checkitems + 1

                    Loop While checkitems <= 24
                    checkitem2 = False
                    intRowCnt = intRowCnt + 1
                    Exit Do
                End If
                checkItems3 = checkItems3 + 1
            Loop

        Next k2


        ' Exit Sub keeps normal completion from falling into the error handler.
        WELL.Close()
        Exit Sub
L17:
        If WELL IsNot Nothing Then WELL.Close()
        MsgBox("Error in Excel Summary." & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub


    ''' <summary>
    ''' Both grids are fixed at 25 cleared rows, filled from XL_Summary.fil or from defaults. Then
    ''' every row from the top is checked until the first blank label.
    ''' </summary>
    Private Sub frmXL_Summary_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim str_import As String = ""
        Dim k As Integer = 0
        dgvWell_Info.RowCount = 25

        dgvColumns.RowCount = 25
        dgvWell_Info.RowCount = 25


        For k = 0 To 25 - 1
            dgvColumns.Rows(k).Cells(0).Value = False
            dgvColumns.Rows(k).Cells(1).Value = ""
        Next

        For k = 0 To 25 - 1
            dgvWell_Info.Rows(k).Cells(0).Value = False
            dgvWell_Info.Rows(k).Cells(1).Value = ""
        Next

        k = 0
        ' The file layout matches SaveSettings. "[Well Info]" is followed by labels up to a blank
        ' line, then "[Well Data]" with labels up to a blank line, then "[Subheader]", the
        ' subheader text and a colour name. Trim of a line past end of file gives "", so end of
        ' file also ends each section.
        If File.Exists(BugWinDir & "\XL_Summary.fil") Then
            Dim EST As StreamReader = New StreamReader(BugWinDir & "\XL_Summary.fil")
            str_import = EST.ReadLine
            If Trim(str_import) = "" Then
                EST.Close()
                GoTo EXIT_FOR
            End If
            ' If the first line is not "[Well Info]", no info labels are loaded, and reading
            ' carries on looking for "[Well Data]".
            If str_import = "[Well Info]" Then
                Do

                    str_import = EST.ReadLine
                    If Trim(str_import) = "" Then GoTo No_More_Well_Info
                    dgvWell_Info.Rows(k).Cells(1).Value = str_import
                    k = k + 1
                Loop
            End If
No_More_Well_Info:
            ' Lines other than "[Well Data]" are skipped until a blank line ends the search. The
            ' blank separator after the info section was already consumed by the info loop.
            Do
                k = 0
                str_import = EST.ReadLine
                If Trim(str_import) = "" Then Exit Do
                If str_import = "[Well Data]" Then
                    Do
                        str_import = EST.ReadLine
                        If Trim(str_import) = "" Then Exit Do

                        dgvColumns.Rows(k).Cells(1).Value = str_import
                        k = k + 1
                    Loop
                Else
                    Continue Do
                End If
                Exit Do
            Loop

            ' The blank line after the data section was consumed by the data loop, so this read
            ' expects "[Subheader]".
            str_import = EST.ReadLine
            If Trim(str_import) = "" Then
                EST.Close()
                GoTo EXIT_FOR
            End If

            If str_import = "[Subheader]" Then
                str_import = EST.ReadLine
                TxtSubHeader.Text = str_import
                str_import = EST.ReadLine
                ' SaveSettings writes the checked radio button's Text, so a colour is restored
                ' only when that text is exactly "Red", "Black" or "Blue".
                Select Case str_import
                    Case "Red"
                        RadRed.Checked = True
                        TxtSubHeader.ForeColor = Color.Red
                    Case "Black"
                        RadBlack.Checked = True
                        TxtSubHeader.ForeColor = Color.Black
                    Case "Blue"
                        RadBlue.Checked = True
                        TxtSubHeader.ForeColor = Color.Blue
                End Select

            End If
EXIT_FOR:

            EST.Close()
        Else
            '====================================================================

            dgvWell_Info.Rows(0).Cells(1).Value = "PROSPECT"
            ' Header labels are upper-cased before matching, so mixed-case defaults such as
            ' "Paleontologist" still match.
            dgvWell_Info.Rows(1).Cells(1).Value = "AREA"
            dgvWell_Info.Rows(2).Cells(1).Value = "BLOCK"
            dgvWell_Info.Rows(3).Cells(1).Value = "WELL NUMBER"
            dgvWell_Info.Rows(4).Cells(1).Value = "OPERATOR"
            dgvWell_Info.Rows(5).Cells(1).Value = "CLIENT"
            dgvWell_Info.Rows(6).Cells(1).Value = "API"
            dgvWell_Info.Rows(7).Cells(1).Value = "OCS"
            dgvWell_Info.Rows(8).Cells(1).Value = "Paleontologist"
            dgvWell_Info.Rows(9).Cells(1).Value = "Date"
            dgvWell_Info.Rows(10).Cells(1).Value = "??"
            '==============================================================================
            dgvColumns.RowCount = 25

            ' These defaults fill rows 0 to 6. The export's formatting match is case-sensitive, so
            ' each default is spelled exactly as in its Select Case.
            dgvColumns.Rows(0).Cells(1).Value = "Sample - TVD"
            dgvColumns.Rows(1).Cells(1).Value = "Biostrat Comments"
            dgvColumns.Rows(2).Cells(1).Value = "Secondary Comment"
            dgvColumns.Rows(3).Cells(1).Value = "Age"
            dgvColumns.Rows(4).Cells(1).Value = "Zone"
            dgvColumns.Rows(5).Cells(1).Value = "Ma"
            dgvColumns.Rows(6).Cells(1).Value = "Event"

        End If
        ' Checking stops at the first blank label. The loaded and default labels are contiguous,
        ' so every labelled row starts checked.
        For k = 0 To 25 - 1
            If Trim(dgvColumns.Rows(k).Cells(1).Value) = "" Then Exit For
            dgvColumns.Rows(k).Cells(0).Value = True
        Next

        For k = 0 To 25 - 1
            If Trim(dgvWell_Info.Rows(k).Cells(1).Value) = "" Then Exit For
            dgvWell_Info.Rows(k).Cells(0).Value = True
        Next


    End Sub


    Private Sub cmdMoveRowDown_Click(sender As Object, e As EventArgs) Handles cmdMoveRowDown.Click
        ' The last row cannot move down, which keeps MoveRow's insert index inside the grid.
        If dgvWell_Info.CurrentCell.RowIndex <> dgvWell_Info.RowCount - 1 Then
            MoveRow(1)
        End If
    End Sub

    Private Sub cmdMoveRowUp_Click(sender As Object, e As EventArgs) Handles cmdMoveRowUp.Click
        If dgvWell_Info.CurrentCell.RowIndex <> 0 Then
            MoveRow(-1)
        End If
    End Sub

    ''' <summary>
    ''' The row is removed and reinserted one step away in direction i. The callers guard both ends,
    ''' and resetting CurrentCell keeps the same column selected. Reordering well-info rows changes
    ''' only the saved file order, since header output follows the project file.
    ''' </summary>
    Private Sub MoveRow(ByVal i As Integer)
        '####################################################################################
        ' Purpose:  Performs the act of moving selected row up or down one line.
        ' Inputs:   i                   Specifies direction of move.
        '           i = -1      move row up n lines    
        '           i = +1      move row down n lines      
        Dim SelectedRowIndex As Integer
        Dim SelectedColIndex As Integer
        Dim SelectedRow As DataGridViewRow
        If dgvWell_Info.SelectedCells.Count > 0 Then
            ' Get the index of the selected row.
            SelectedRowIndex = dgvWell_Info.CurrentCell.RowIndex
            'Get the index of the selected cell coloumns.
            SelectedColIndex = dgvWell_Info.CurrentCell.ColumnIndex
            ' Get the row object.
            SelectedRow = dgvWell_Info.CurrentRow
            '' Remove the row.
            dgvWell_Info.Rows.Remove(SelectedRow)
            '' Reinsert the row.
            dgvWell_Info.Rows.Insert(SelectedRowIndex + i, SelectedRow)
            '' Make sure the moved row remains selected.
            dgvWell_Info.CurrentCell = dgvWell_Info(SelectedColIndex, SelectedRowIndex + i)
        End If
    End Sub

    Private Sub cmdMoveRowDown2_Click(sender As Object, e As EventArgs) Handles cmdMoveRowDown2.Click
        If dgvColumns.CurrentCell.RowIndex <> dgvWell_Info.RowCount - 1 Then
            MoveRow2(1)
        End If
    End Sub

    Private Sub cmdMoveRowUp2_Click(sender As Object, e As EventArgs) Handles cmdMoveRowUp2.Click
        If dgvColumns.CurrentCell.RowIndex <> 0 Then
            MoveRow2(-1)
        End If
    End Sub

    ''' <summary>
    ''' This is the same remove-and-reinsert move applied to dgvColumns. Here the order changes the
    ''' left-to-right order of data columns in the sheet.
    ''' </summary>
    Private Sub MoveRow2(ByVal i As Integer)
        '####################################################################################
        ' Purpose:  Performs the act of moving selected row up or down one line.
        ' Inputs:   i                   Specifies direction of move.
        '           i = -1      move row up n lines    
        '           i = +1      move row down n lines      
        Dim SelectedRowIndex As Integer
        Dim SelectedColIndex As Integer
        Dim SelectedRow As DataGridViewRow
        If dgvColumns.SelectedCells.Count > 0 Then
            ' Get the index of the selected row.
            SelectedRowIndex = dgvColumns.CurrentCell.RowIndex
            'Get the index of the selected cell coloumns.
            SelectedColIndex = dgvColumns.CurrentCell.ColumnIndex
            ' Get the row object.
            SelectedRow = dgvColumns.CurrentRow
            '' Remove the row.
            dgvColumns.Rows.Remove(SelectedRow)
            '' Reinsert the row.
            dgvColumns.Rows.Insert(SelectedRowIndex + i, SelectedRow)
            '' Make sure the moved row remains selected.
            dgvColumns.CurrentCell = dgvColumns(SelectedColIndex, SelectedRowIndex + i)
        End If
    End Sub

    ''' <summary>
    ''' Clicking any cell in row 0 re-checks every row with a label, scanning all 25 rows past gaps.
    ''' It never unchecks a row.
    ''' </summary>
    Private Sub dgvWell_Info_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvWell_Info.CellClick
        Dim k As Integer = 0
        If dgvWell_Info.CurrentCell.RowIndex = 0 Then
            For k = 0 To 25 - 1
                If Trim(dgvWell_Info.Rows(k).Cells(1).Value) <> "" Then
                    dgvWell_Info.Rows(k).Cells(0).Value = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clicking any cell in row 0 re-checks every labelled row of the columns grid.
    ''' </summary>
    Private Sub dgvColumns_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvColumns.CellClick
        If dgvColumns.CurrentCell.RowIndex = 0 Then
            Dim k As Integer = 0
            For k = 0 To 25 - 1
                If Trim(dgvColumns.Rows(k).Cells(1).Value) <> "" Then
                    dgvColumns.Rows(k).Cells(0).Value = True
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Settings are saved before the form closes, so edits persist without running an export.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        SaveSettings()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes the file Load reads. Each section stops at its first blank label, so rows after a gap
    ''' are lost. Check states are not stored, because Load re-checks every row. Each " " separator
    ''' trims to blank, which ends the matching section in Load.
    ''' </summary>
    Private Sub SaveSettings()
        Dim k As Integer
        Dim ATest As StreamWriter
        ATest = New StreamWriter(BugWinDir & "\XL_Summary.fil")
        ATest.WriteLine("[Well Info]")
        For k = 0 To 25 - 1
            If Trim(dgvWell_Info.Rows(k).Cells(1).Value) = "" Then Exit For
            ATest.WriteLine(dgvWell_Info.Rows(k).Cells(1).Value)
        Next
        ATest.WriteLine(" ")
        ATest.WriteLine("[Well Data]")

        For k = 0 To 25 - 1
            If Trim(dgvColumns.Rows(k).Cells(1).Value) = "" Then Exit For
            ATest.WriteLine(dgvColumns.Rows(k).Cells(1).Value)
        Next
        ATest.WriteLine(" ")
        ATest.WriteLine("[Subheader]")

        ATest.WriteLine(TxtSubHeader.Text)

        ' Only the checked button's Text is written. If none is checked, the colour line is
        ' missing, and the trailing blank line takes its place.
        If RadBlack.Checked = True Then
            ATest.WriteLine(RadBlack.Text)
        ElseIf RadBlue.Checked = True Then
            ATest.WriteLine(RadBlue.Text)
        ElseIf RadRed.Checked = True Then
            ATest.WriteLine(RadRed.Text)
        End If

        ATest.WriteLine("  ")
        ATest.WriteLine("  ")

        ATest.Close()

    End Sub


    ''' <summary>
    ''' Only the on-screen preview colour changes here. The export reads the Checked state, not this
    ''' colour.
    ''' </summary>
    Private Sub RadRed_Click(sender As Object, e As EventArgs) Handles RadRed.Click
        TxtSubHeader.ForeColor = Color.Red
    End Sub

    Private Sub RadBlue_Click(sender As Object, e As EventArgs) Handles RadBlue.Click
        TxtSubHeader.ForeColor = Color.Blue
    End Sub

    Private Sub RadBlack_Click(sender As Object, e As EventArgs) Handles RadBlack.Click
        TxtSubHeader.ForeColor = Color.Black

    End Sub

End Class
