' Edits a grid of type names and colour values, stored as "name,colour" lines in a text file under
' BugWinDir. Loading the form fills the grid from that file, and Save writes it back and closes
' the form. Another button rebuilds the name column from the distinct type IDs in the master
' dictionary file. The palette button shows Excel colour indexes 1 to 55 as swatches, and the move
' buttons reorder rows through MoveRow.
Imports System.IO

Public Class frmTypeColors

    Private Sub frmTypeColors_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim HitEnd As Boolean = False
        Dim sLineIn As String
        Dim rowCounter As Integer = 0

        dgvTypeColors.RowHeadersVisible = False
        ' The grid has a fixed 50 rows, which caps how many saved entries can be loaded.
        dgvTypeColors.RowCount = 50

        If File.Exists(BugWinDir & "\Type Colors.txt") Then
            Dim fs As StreamReader = File.OpenText(BugWinDir & "\Type Colors.txt")
            sLineIn = fs.ReadToEnd
            fs.Close()
            ' Removing CR first lets both CRLF and LF files split into one line per element.
            Dim arrLine As String() = Split(sLineIn.Replace(vbCr, ""), vbLf)
            Dim arrT As String()

            ' The last element of arrLine is never read; when the file ends with a newline, that
            ' element is the empty piece after it.
            For rowCounter = 0 To UBound(arrLine) - 1
                ' Loading stops at the first blank line, so entries after a gap are not shown.
                If rowCounter >= dgvTypeColors.RowCount OrElse Trim(arrLine(rowCounter)) = "" Then
                    Exit For
                End If

                arrT = Split(arrLine(rowCounter), ",")
                dgvTypeColors.Rows(rowCounter).Cells(0).Value = arrT(0)
                dgvTypeColors.Rows(rowCounter).Cells(1).Value = arrT(1)
            Next rowCounter
        End If
    End Sub

    ''' <summary>
    ''' Rows are written in grid order until the first row with a blank name, so later rows are not
    ''' saved.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim fs As New StreamWriter(BugWinDir & "\Type Colors.txt")
        Dim rowCounter As Integer

        With dgvTypeColors
            For rowcOunter = 0 To .Rows.Count - 1
                If Trim(.Rows(rowCounter).Cells(0).Value) = "" Then
                    Exit For
                Else
                    ' This matches the comma split done on load: the first field is the name, the
                    ' second is the colour.
                    fs.WriteLine(.Rows(rowCounter).Cells(0).Value & "," & .Rows(rowCounter).Cells(1).Value)
                End If
            Next
        End With

        fs.Close()

        Close()
    End Sub

    Private Sub cmdLoadFromMaster_Click(sender As Object, e As EventArgs) Handles cmdLoadFromMaster.Click
        Dim fs As StreamReader = New StreamReader(BugWinDir & "\" & MasterDict)
        Dim sLineIn As String
        Dim sTempID As String
        Dim TypeID(100) As String
        Dim FirstType As Integer
        Dim rowCounter As Integer
        Dim i As Integer

        Do While fs.Peek() <> -1
            sLineIn = fs.ReadLine()
            If Len(sLineIn) < 32 Then
                sLineIn = sLineIn & "                                              "
            End If
            ' The type ID is taken from characters 45 to 54 and trimmed; lines too short to reach
            ' that column yield an empty ID.
            sTempID = Trim(Mid(sLineIn, 45, 10))
            If FirstType = 0 Then
                TypeID(0) = sTempID
                FirstType = FirstType + 1
            End If

            ' This is a linear search of the IDs found so far, and a new ID is appended only when
            ' the last slot has been checked. For IDs A, B, A, the list becomes A, B.
            For i = 0 To FirstType - 1
                If sTempID = TypeID(i) Then
                    Exit For
                ElseIf i = FirstType - 1 Then
                    If FirstType > UBound(TypeID) Then ReDim Preserve TypeID(FirstType)
                    TypeID(FirstType) = sTempID
                    FirstType = FirstType + 1
                End If
            Next i
            ' The grid is rewritten after every line read, limited to its row count, and each
            ' colour cell is cleared.
            For rowCounter = 0 To Math.Min(FirstType, dgvTypeColors.RowCount) - 1
                dgvTypeColors.Rows(rowCounter).Cells(0).Value = TypeID(rowCounter)
                dgvTypeColors.Rows(rowCounter).Cells(1).Value = ""
            Next rowCounter
        Loop
        fs.Close()

    End Sub

    Private Sub cmdCreatePalette_Click(sender As Object, e As EventArgs) Handles cmdCreatePalette.Click
        On Error GoTo Err_Handler
        Dim xlapp As Object = CreateObject("Excel.Application")
        xlapp.WorkBooks.Add()
        Dim xlsheet As Object = xlapp.ActiveWorkbook.ActiveSheet
        Dim xlrange As Object
        xlapp.Application.Visible = True

        ' An 11 by 5 block holds exactly the 55 swatches the loop below fills.
        xlrange = xlsheet.Range(xlsheet.Cells(1, 1), xlsheet.Cells(11, 5))
        With xlrange
            .columnWidth = 10
            .rowheight = 40
            .columnWidth = 10
            .HorizontalAlignment = 3
            .verticalAlignment = 2
            .font.size = 15
            .font.bold = True
        End With
        Dim i As Integer = 1
        Dim col As Integer = 1
        Dim row As Integer = 1
        ' Swatches fill row by row, five per row, and each cell shows its own ColorIndex number.
        ' For example, i = 7 lands in row 2, column 2.
        Do
            xlrange = xlsheet.Range(xlsheet.Cells(row, col), xlsheet.Cells(row, col))
            With xlrange
                .interior.ColorIndex = i
                .value = i
            End With
            col = col + 1
            If col = 6 Then
                row = row + 1
                col = 1
            End If
            i = i + 1
        Loop Until i > 55
        Exit Sub

Err_Handler:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number), MsgBoxStyle.Exclamation, "Excel")
        xlsheet = Nothing
        xlrange = Nothing
    End Sub

    Private Sub cmdMoveRowUp_Click(sender As Object, e As EventArgs) Handles cmdMoveRowUp.Click
        If dgvTypeColors.CurrentCell.RowIndex <> 0 Then
            MoveRow(-1)
        End If
    End Sub

    Private Sub cmdMoveRowDown_Click(sender As Object, e As EventArgs) Handles cmdMoveRowDown.Click
        ' This keeps a row from being moved onto the grid's new-row placeholder.
        If dgvTypeColors.CurrentCell.RowIndex < dgvTypeColors.Rows.Count - 1 AndAlso dgvTypeColors.CurrentCell.RowIndex + 1 <> dgvTypeColors.NewRowIndex Then
            MoveRow(1)
        End If
    End Sub

    ''' <summary>
    ''' The offset i is -1 or 1. The current row is removed and reinserted at that offset, then the
    ''' same column is reselected so repeated clicks keep moving the row.
    ''' </summary>
    Private Sub MoveRow(i As Integer)
        If dgvTypeColors.SelectedCells.Count > 0 Then
            Dim ri As Integer = dgvTypeColors.CurrentCell.RowIndex
            Dim ci As Integer = dgvTypeColors.CurrentCell.ColumnIndex
            Dim r As DataGridViewRow = dgvTypeColors.CurrentRow
            dgvTypeColors.Rows.Remove(r)
            dgvTypeColors.Rows.Insert(ri + i, r)
            dgvTypeColors.CurrentCell = dgvTypeColors(ci, ri + i)
        End If
    End Sub

End Class
