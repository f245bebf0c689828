' Settings dialog that edits shared layout values (row count, row height, taxon and count column
' widths, font size, name mode) and applies them to Form1's DataGridMiniDict. Some handlers set
' grid properties directly; others update that state and then call Form1.LoadMiniDict,
' CreateMiniDicGrid or ResetColRowDimensions to rebuild the grid from it. OK rebuilds the grid
' once more before closing.
Option Explicit On

Public Class frmGridSettings

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles cmdFontStyle.Click
        Dim LoopC As Integer

        ' Steps by 2 from index 1, so only odd-indexed columns get regular 10-point Arial; with 6
        ' columns that is 1, 3 and 5.
        For LoopC = 1 To Form1.DataGridMiniDict.ColumnCount - 1 Step 2
            Form1.DataGridMiniDict.Columns(LoopC).DefaultCellStyle.Font =
            New Font("Arial", 10, FontStyle.Regular)
        Next
    End Sub

    Private Sub txtNumRows_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNumRows.TextChanged

        On Error GoTo ErrorHandler

        ' Skips the handler while defaults are being written into the box, so filling it does not
        ' reload the grid.
        If In_LoadDefaults Then Exit Sub
        ' Anything under 5, including text Val reads as 0, becomes 5; setting Text raises
        ' TextChanged again, and that run proceeds with 5.
        If Val(txtNumRows.Text) < 5 Then
            txtNumRows.Text = 5
        End If
        NumGridRows = Val(txtNumRows.Text)
        Form1.DataGridMiniDict.RowCount = NumGridRows
        Form1.LoadMiniDict()
        Exit Sub
ErrorHandler:
        MsgBox("Error changing number of rows. " & Err.Number & " - " & Err.Description)
    End Sub

    Private Sub cmdPlusRows_Click(sender As System.Object, e As System.EventArgs) Handles cmdPlusRows.Click
        ' The text is converted to a number before adding, so "7" gives 8; assigning Text fires
        ' TextChanged, which applies the new count.
        txtNumRows.Text = Val(txtNumRows.Text + 1)
    End Sub


    Private Sub cmdMinusRows_Click(sender As System.Object, e As System.EventArgs) Handles cmdMinusRows.Click
        ' Going below 5 here is corrected by the TextChanged handler.
        txtNumRows.Text = Val(txtNumRows.Text - 1)
    End Sub

    Private Sub cmdShortenRow_Click(sender As System.Object, e As System.EventArgs) Handles cmdShortenRow.Click
        Dim RowC As Integer

        ' The height lives in shared CurrentRowHeight and is reapplied to every row, changing by 3
        ' per click.
        CurrentRowHeight = CurrentRowHeight - 3
        For RowC = 0 To Form1.DataGridMiniDict.RowCount - 1
            Form1.DataGridMiniDict.Rows(RowC).Height = CurrentRowHeight
        Next
    End Sub

    Private Sub cmdTallerRow_Click(sender As System.Object, e As System.EventArgs) Handles cmdTallerRow.Click
        Dim RowC As Integer

        CurrentRowHeight = CurrentRowHeight + 3
        For RowC = 0 To Form1.DataGridMiniDict.RowCount - 1
            Form1.DataGridMiniDict.Rows(RowC).Height = CurrentRowHeight
        Next
    End Sub

    Private Sub cmdWidenColumn_Click(sender As System.Object, e As System.EventArgs) Handles cmdWidenColumn.Click
        Dim ColC As Integer

        CurrentTaxonColWidth = CurrentTaxonColWidth + 5
        ' Even-indexed columns (0, 2, 4…) share CurrentTaxonColWidth, changing by 5 per click.
        For ColC = 0 To Form1.DataGridMiniDict.ColumnCount - 1 Step 2
            Form1.DataGridMiniDict.Columns(ColC).Width = CurrentTaxonColWidth
        Next
    End Sub

    Private Sub cmdNarrowColumn_Click(sender As System.Object, e As System.EventArgs) Handles cmdNarrowColumn.Click

        Dim ColC As Integer

        CurrentTaxonColWidth = CurrentTaxonColWidth - 5
        For ColC = 0 To Form1.DataGridMiniDict.ColumnCount - 1 Step 2
            Form1.DataGridMiniDict.Columns(ColC).Width = CurrentTaxonColWidth
        Next

        Form1.ResetColRowDimensions()

    End Sub

    Private Sub cmdDecreaseFontSize_Click(sender As System.Object, e As System.EventArgs) Handles cmdDecreaseFontSize.Click
        MiniDictFontSize = MiniDictFontSize - 2

        ' The size moves in steps of 2 and is kept within 5 to 50, so 6 goes to 5, not 4;
        ' CreateMiniDicGrid rebuilds the grid with it.
        If MiniDictFontSize < 5 Then MiniDictFontSize = 5
        Form1.CreateMiniDicGrid()
    End Sub

    Private Sub cmdIncreaseFontSize_Click(sender As System.Object, e As System.EventArgs) Handles cmdIncreaseFontSize.Click
        MiniDictFontSize = MiniDictFontSize + 2
        If MiniDictFontSize > 50 Then MiniDictFontSize = 50
        Form1.CreateMiniDicGrid()
    End Sub

    Private Sub txtCountColWidth_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCountColWidth.TextChanged
        CurrentCountColWidth = Val(txtCountColWidth.Text)
        ' Val gives 0 for empty or non-numeric text, so the width falls back to 50.
        If CurrentCountColWidth = 0 Then CurrentCountColWidth = 50
        Form1.ResetColRowDimensions()
    End Sub

    Private Sub butOK_Click(sender As System.Object, e As System.EventArgs) Handles butOK.Click
        Form1.CreateMiniDicGrid()
        Me.Close()

    End Sub

    Private Sub radioFullName_Click(sender As System.Object, e As System.EventArgs) Handles radioFullName.Click
        ' LoadMiniDict reads this mode string when it refills the grid.
        Full_Abbrev_Mode = "FULLNAME"
        Form1.LoadMiniDict()
    End Sub

    Private Sub radioAbbrev_Click(sender As System.Object, e As System.EventArgs) Handles radioAbbrev.Click
        Full_Abbrev_Mode = "ABBREV"
        Form1.LoadMiniDict()
    End Sub

    Private Sub chkBold_Click(sender As System.Object, e As System.EventArgs) Handles chkBold.Click

        ' Sets the grid-wide default font; a font set on a column's own style, as cmdFontStyle
        ' does, takes precedence for that column.
        If chkBold.Checked Then
            Form1.DataGridMiniDict.DefaultCellStyle.Font = New Font("Arial", MiniDictFontSize, FontStyle.Bold)
        Else
            Form1.DataGridMiniDict.DefaultCellStyle.Font = New Font("Arial", MiniDictFontSize, FontStyle.Regular)
        End If
    End Sub


End Class
