' Lets the user reorder the current mini-dictionary file in a three-column grid and write it back.
' On load, each non-blank line becomes a row, with its abbreviation and type code looked up in the
' Fossil master array. Clicking the Bug Code header reorders rows. Saving overwrites the file with
' duplicates dropped, asks Form1 to reload its mini-dictionary and closes the form. The path comes
' from the shared BugWinDir and CurrentMini values.
Option Explicit On
Imports System.IO

Public Class frmSortMinidic
    ''' <summary>
    ''' Count of names read into the grid; its final value becomes the grid's row count.
    ''' </summary>
    Dim NumInMini As Integer

    Private Sub frmSortMinidic_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'First load the minidic into grid
        Dim CurrentName As String
        Dim i As Integer
        On Error GoTo LoadGridError
        'Need to increase number of rows in grid to accommodate size of minidic
        dgvMiniDicSortGrid.RowCount = 1000
        ' A missing file shows no message; the form simply opens without loading names.
        If Not (File.Exists(BugWinDir & "\" & CurrentMini)) Then
            Exit Sub
        End If
        Dim myFile As New System.IO.StreamReader(BugWinDir & "\" & CurrentMini)
        'While there is something on each line
        NumInMini = 0
        Do While (myFile.Peek = -1) = False
            CurrentName = myFile.ReadLine()
            If Trim(CurrentName) = "" Then
                GoTo end1
            End If
            ' A 10-character name gets 23 spaces and becomes 33 long; names of 32 or more
            ' characters are kept as they are.
            If Len(CurrentName) < 32 Then
                CurrentName = CurrentName & Space(33 - Len(CurrentName))
            End If
            NumInMini = NumInMini + 1
            If NumInMini >= dgvMiniDicSortGrid.RowCount Then
                dgvMiniDicSortGrid.RowCount = NumInMini + 1
            End If
            dgvMiniDicSortGrid.Rows(NumInMini - 1).Cells(0).Value = CurrentName
            ' Scans the whole master array by trimmed name, so if several entries match, the last
            ' one's abbreviation and type code win; an unmatched name leaves both cells empty.
            For i = 0 To NumInMast - 1
                If Trim(CurrentName) = Trim(Fossil(i).SpecName) Then
                    dgvMiniDicSortGrid.Rows(NumInMini - 1).Cells(1).Value = Fossil(i).Abbrev
                    dgvMiniDicSortGrid.Rows(NumInMini - 1).Cells(2).Value = Fossil(i).TypeID
                End If
            Next
end1:
        Loop
        'After setting up array for number of rows, need to adjust to only 
        '   the number of names loaded into grid, else blank entries creep through sort.
        dgvMiniDicSortGrid.RowCount = NumInMini
        myFile.Close()
        Exit Sub
LoadGridError:
        If myFile IsNot Nothing Then
            myFile.Close()
        End If
        MsgBox("Error loading sorting grid for Mini-Dic. " _
                & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        'Disregard duplicates when saving
        Dim p1row, p2row As Integer
        On Error GoTo LoadArrayError
        ' Opening the writer replaces the file's contents, so the whole list is rewritten from the
        ' grid.
        Dim myFile As New StreamWriter(BugWinDir & "\" & CurrentMini)
        NumInMini = dgvMiniDicSortGrid.RowCount
        ' A row is written only when no later row has the same trimmed name, so among duplicates
        ' the last one is kept. For rows A, B, A: row 0 matches row 2 and is skipped, B is written
        ' when the inner loop reaches the last row, and row 2 is written below, giving B, A.
        For p1row = 0 To dgvMiniDicSortGrid.RowCount - 1
            For p2row = p1row + 1 To dgvMiniDicSortGrid.RowCount - 1
                If Trim(dgvMiniDicSortGrid.Rows(p1row).Cells(0).Value) =
                   Trim(dgvMiniDicSortGrid.Rows(p2row).Cells(0).Value) Then
                    Exit For
                End If
                If p2row = dgvMiniDicSortGrid.RowCount - 1 Then
                    'Write to file
                    myFile.WriteLine(dgvMiniDicSortGrid.Rows(p1row).Cells(0).Value)
                End If
            Next
            ' The inner loop never runs for the last row, so that row is written here; an empty
            ' grid gives an empty file.
            If p1row = dgvMiniDicSortGrid.RowCount - 1 Then
                myFile.WriteLine(dgvMiniDicSortGrid.Rows(p1row).Cells(0).Value)
            End If
        Next
        myFile.Close()
        ' Reloads the main form's mini-dictionary from the file just written.
        Form1.LoadMiniDict()
        Me.Close()
        Exit Sub
LoadArrayError:
        MsgBox("Error opening or reading Master Dictionary. " _
                & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub dgvMiniDicSortGrid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMiniDicSortGrid.CellContentClick

    End Sub

    Private Sub dgvMiniDicSortGrid_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvMiniDicSortGrid.ColumnHeaderMouseClick
        'If clicking on the bug code column, type sort subroutine.
        If UCase(sender.columns.item(e.ColumnIndex).headertext) = "BUG CODE" Then
            ResortMiniDict()
        End If
    End Sub

    ''' <summary>
    ''' Each outer step compares a row only with the row directly below it. It swaps all three cells
    ''' together when the upper name sorts after the lower one and both share a type code, so names
    ''' B then A with the same code become A then B.
    ''' </summary>
    Public Sub ResortMiniDict()
        'Resort mini dict into bugcode order
        Dim p1row, p2row As Integer
        Dim Tempstring As String
        Dim TempAbbrevStr, TempCode As Object
        For p1row = 0 To dgvMiniDicSortGrid.RowCount - 1
            ' Stops before the last row because each step reads the row below.
            If p1row = dgvMiniDicSortGrid.RowCount - 1 Then
                Exit For
            End If
            For p2row = p1row To dgvMiniDicSortGrid.RowCount - 1
                If dgvMiniDicSortGrid.Rows(p1row).Cells(0).Value >
                    dgvMiniDicSortGrid.Rows(p1row + 1).Cells(0).Value And
                    dgvMiniDicSortGrid.Rows(p1row).Cells(2).Value =
                    dgvMiniDicSortGrid.Rows(p1row + 1).Cells(2).Value Then
                    Tempstring = dgvMiniDicSortGrid.Rows(p1row).Cells(0).Value
                    TempAbbrevStr = dgvMiniDicSortGrid.Rows(p1row).Cells(1).Value
                    TempCode = dgvMiniDicSortGrid.Rows(p1row).Cells(2).Value
                    dgvMiniDicSortGrid.Rows(p1row).Cells(0).Value = dgvMiniDicSortGrid.Rows(p1row + 1).Cells(0).Value
                    dgvMiniDicSortGrid.Rows(p1row).Cells(1).Value = dgvMiniDicSortGrid.Rows(p1row + 1).Cells(1).Value
                    dgvMiniDicSortGrid.Rows(p1row).Cells(2).Value = dgvMiniDicSortGrid.Rows(p1row + 1).Cells(2).Value
                    dgvMiniDicSortGrid.Rows(p1row + 1).Cells(0).Value = Tempstring
                    dgvMiniDicSortGrid.Rows(p1row + 1).Cells(1).Value = TempAbbrevStr
                    dgvMiniDicSortGrid.Rows(p1row + 1).Cells(2).Value = TempCode
                End If
            Next
        Next
    End Sub
End Class
