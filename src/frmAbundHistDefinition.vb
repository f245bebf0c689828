Option Explicit On

Public Class frmAbundHistDefinition 'Plot List

    Private Sub dgvBugsToPlot_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles dgvBugsToPlot.RowPostPaint
        ' The header is widened to 50 on load so this number fits.
        Dim strRowNumber As String = (e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture)
        Using b As SolidBrush = New SolidBrush(Me.dgvBugsToPlot.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString(strRowNumber, Me.dgvBugsToPlot.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using
    End Sub
    Private Sub frmAbundHistDefinition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rows are created up front so the Overwrite and Append buttons can write into them by
        ' index.
        dgvBugsToPlot.RowCount = 50 'set size of thing holding list of bugs to plot
        dgvBugsToPlot.RowHeadersWidth = 50 'row number just resized
        GetAllSpecsInBWD()
    End Sub
    Sub GetAllSpecsInBWD() 'Rewritten 22Jan2007
        '*************************************************************************
        ' Populates the checklistbox with species names
        '*************************************************************************
        Dim SpecName, InString As String
        Dim I, J As Short
        ' This holds at most 1001 distinct names. One more overflows the array and lands in
        ' GetSpecsErr.
        Dim TempArr(0 To 1000) As String
        On Error GoTo GetSpecsErr
        ListBox1.Items.Clear()
        J = 0
        Array.Clear(TempArr, 0, TempArr.Length)
        If Not System.IO.File.Exists(BugWinDir & "\" & Project) Then Exit Sub
        Dim reader As New System.IO.StreamReader(BugWinDir & "\" & Project)
        Do While reader.Peek <> -1
            InString = reader.ReadLine
            If Trim(InString) = "" Then Continue Do
            ' Blank lines are skipped just above, so every line here has at least one character.
            ' Only lines starting with "=" or "-" carry a species name, taken from characters 2 to
            ' 33.
            If InString.Substring(0, 1) = "=" Or InString.Substring(0, 1) = "-" Then
                SpecName = Mid(InString, 2, 32)
                ' J counts the names stored so far, and TempArr(J) is still empty. A name not
                ' matched in 0..J-1 is stored at J, and J grows. The For bound was fixed at the
                ' old J, so the loop ends there.
                For I = 0 To J
                    If (SpecName = TempArr(I)) Then Exit For
                    If (I = J) Then TempArr(J) = SpecName : J += 1
                Next I
            End If
        Loop
        reader.Close()
        For I = 0 To J - 1
            ListBox1.Items.Add(TempArr(I))
        Next I
        Exit Sub
GetSpecsErr:
        reader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " - Getting Taxa list(sub GetAllSpecsInBWD).")
    End Sub
    Private Sub cmdSendToRight_Click(sender As Object, e As EventArgs) Handles cmdSendToRight.Click

        Dim counter As Integer = 0

        dgvBugsToPlot.Rows.Clear()
        ' Clear leaves no rows, so the 50 blank rows are recreated before filling them by index.
        dgvBugsToPlot.RowCount = 50
        For Each itemChecked In Me.ListBox1.CheckedItems
            If counter >= dgvBugsToPlot.RowCount Then MsgBox("Maximum number of taxa reached.") : Exit For
            dgvBugsToPlot.Rows(counter).Cells(0).Value = itemChecked
            dgvBugsToPlot.Rows(counter).Cells(1).Value = "100"
            dgvBugsToPlot.Rows(counter).Cells(2).Value = "Black"
            counter += 1
        Next

    End Sub

    Private Sub cmdSaveList_Click(sender As Object, e As EventArgs) Handles cmdSaveList.Click
        ' The file and SpecList must be written before frmAbundHisto reloads its list. It redraws
        ' once this dialog has closed.
        SaveList()
        frmAbundHisto.LoadBugsToPlotList()
        frmAbundHisto.DefineBoxes()
        Me.Close()
    End Sub
    Sub SaveList() ' Saves the bugs to plot List
        Dim StrmWr As IO.StreamWriter
        Dim I As Integer
        StrmWr = New IO.StreamWriter(BugWinDir & "\CurrentHisto.hst")
        On Error GoTo HistoSaveErr
        ' The file is two header lines, then one line per species, e.g. "Bar Color: ,Black", "Bar
        ' Thickness: ,5", then "name,100,Black".
        StrmWr.WriteLine("Bar Color: ," & cboBarColor.Text)
        StrmWr.WriteLine("Bar Thickness: ," & txtBarThickness.Text)
        For I = 0 To dgvBugsToPlot.RowCount - 1
            ' Trim of an empty cell gives "", so blank rows are not written.
            If Trim(dgvBugsToPlot.Rows(I).Cells(0).Value) <> "" Then
                StrmWr.WriteLine(dgvBugsToPlot.Rows(I).Cells(0).Value & "," & dgvBugsToPlot.Rows(I).Cells(1).Value & "," & dgvBugsToPlot.Rows(I).Cells(2).Value)
                ' NumSpec ends as one past the last non-blank grid row. SpecList is indexed by
                ' grid row, so blank rows before it leave their slots unwritten.
                SpecList(I) = Trim(dgvBugsToPlot.Rows(I).Cells(0).Value) : NumSpec = I + 1
            End If
        Next I
        StrmWr.Close()
        Exit Sub
HistoSaveErr:
        StrmWr.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " - Saving bugs to plot in SaveList sub.")
    End Sub

    Private Sub cmdAppend_Click(sender As Object, e As EventArgs) Handles cmdAppend.Click
        Dim counter As Integer = 0
        On Error GoTo HistoListAppendErr
        For Each itemChecked In Me.ListBox1.CheckedItems
            Dim nRows As Integer = dgvBugsToPlot.Rows.Count
            counter = 0
            Do While counter < nRows
                ' An untouched cell holds Nothing, which VB treats as equal to "", so the first
                ' blank row is filled.
                If dgvBugsToPlot.Rows(counter).Cells(0).Value = "" Then
                    dgvBugsToPlot.Rows(counter).Cells(0).Value = itemChecked
                    dgvBugsToPlot.Rows(counter).Cells(1).Value = "100"
                    dgvBugsToPlot.Rows(counter).Cells(2).Value = "Black"
                    If counter = nRows - 1 Then MsgBox("Maximum number of taxa reached.") : Exit Sub
                    Exit Do
                End If
                counter += 1
            Loop
        Next
        Exit Sub
HistoListAppendErr:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " - Appending bugs to plot list.")
    End Sub

    Private Sub cmdDeleteRow_Click(sender As Object, e As EventArgs) Handles cmdDeleteRow.Click
        For Each row As DataGridViewRow In dgvBugsToPlot.SelectedRows
            Dim rowind As Integer = dgvBugsToPlot.CurrentRow.Index
            dgvBugsToPlot.Rows.Remove(row)
        Next
    End Sub
    Private Sub cmdMoveRowUp_Click(sender As Object, e As EventArgs) Handles cmdMoveRowUp.Click

        'If you not already on the first row and press the 
        'move row up check then move it up.
        If dgvBugsToPlot.CurrentCell.RowIndex <> 0 Then
            MoveRow(-1)
        End If
    End Sub
    Private Sub cmdMoveRowDown_Click(sender As Object, e As EventArgs) Handles cmdMoveRowDown.Click

        'If you not already on the last row and press the 
        'move row down button then move it down 
        If dgvBugsToPlot.CurrentCell.RowIndex <> dgvBugsToPlot.RowCount - 1 Then
            MoveRow(1) 'put the new row one below where it is currently
        End If
    End Sub
    Private Sub MoveRow(ByVal i As Integer)

        If dgvBugsToPlot.SelectedCells.Count > 0 Then 'If a cell is selected.

            'i value of 1 indicates move down  which is 
            'increasing rowindex by 1from where it is at currentlyy
            'i value of -1 indicates move up which is 
            'decreasing the rowindex by 1 from where it is at currently

            Dim rowInd As Integer = dgvBugsToPlot.CurrentCell.RowIndex
            Dim colInd As Integer = dgvBugsToPlot.CurrentCell.ColumnIndex

            'save the current row to a new variable
            Dim newRow As DataGridViewRow = dgvBugsToPlot.CurrentRow

            'remove the current row to lower or higher index
            dgvBugsToPlot.Rows.Remove(newRow)

            'insert the row to its new position based on if it is up or down
            dgvBugsToPlot.Rows.Insert(rowInd + i, newRow)

            'set the current cell to the row and column of the cell 
            'you are moving but to its new row position. 
            dgvBugsToPlot.CurrentCell = dgvBugsToPlot(colInd, rowInd + i)

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles cmdSortABCtoggle.Click
        If ListBox1.Sorted = False Then
            ListBox1.Sorted = True
        ElseIf ListBox1.Sorted = True Then
            ListBox1.Sorted = False
            ' Turning Sorted off does not restore file order, so the list is read again from the
            ' project file. This also clears any check marks.
            GetAllSpecsInBWD()
        End If
    End Sub
End Class
