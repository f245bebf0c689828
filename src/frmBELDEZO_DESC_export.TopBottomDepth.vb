' Fills one spreadsheet column with a depth value for each sample, read from the project file: top
' depth in one method, bottom depth in the other. Each method writes a header in row 1. It then
' scans the file for blocks that begin at a line starting with "@" and end at a line starting with
' ".", and each block gives one row from row 2 down. ExRow tracks the output row and CurrentCol
' the output column. Each method advances CurrentCol, so the order of calls sets the order of the
' columns.
Option Strict Off
Option Explicit On

Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form

    Sub TopDepth_m()
On Error GoTo Error_Renamed
        ExRow = 2
        ' Rows 2 to NumSamp + 1 hold one sample each, below the header.
        objSSRange = objSS.range(objSS.Cells(2, CurrentCol), objSS.Cells(Module1.NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 15
        objSSRange.HorizontalAlignment = 3
        X.Cells(1, CurrentCol).Value = "Top Depth [m]"
        Dim reader As New IO.StreamReader(BugWinDir & "\" & Project)
        Dim nextline As String
        While reader.Peek <> -1
            nextline = reader.ReadLine
            If Microsoft.VisualBasic.Left(nextline, 1) = "@" Then
                ' The first check is on the "@" line itself, so the loop always runs. Without a
                ' matching label, it stops at the "." line or at the end of the file.
                While Microsoft.VisualBasic.Left(nextline, 1) <> "." AndAlso reader.Peek <> -1
                    nextline = reader.ReadLine
                    ' Padding keeps the 21-character Substring from throwing on short or empty
                    ' lines.
                    nextline = nextline & "                                         "
                    If UCase(nextline.Substring(0, 21)) = "BELDEZO TOP DEPTH [M]" Then
                        ' Mid is 1-based: the label and one separator take positions 1 to 22, so
                        ' the value starts at 23.
                        nextline = Trim(Mid(nextline, 23))
                        X.Cells(ExRow, CurrentCol).Value = nextline
                        Exit While
                    End If
                End While
                ' Runs once per "@" block, found or not, so a block without the label leaves a
                ' blank cell and later samples stay in their rows.
                ExRow = ExRow + 1
            End If
        End While
        reader.Close()

        objSSRange = objSS.range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        ' The next column routine then writes to the column to the right.
        CurrentCol = CurrentCol + 1
        Exit Sub
Error_Renamed:
        If reader IsNot Nothing Then reader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Sub BottomDepth_m()
On Error GoTo Error_Renamed
        ExRow = 2
        objSSRange = objSS.range(objSS.Cells(2, CurrentCol), objSS.Cells(Module1.NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 15
        objSSRange.HorizontalAlignment = 3
        X.Cells(1, CurrentCol).Value = "Bottom Depth [m]"
        Dim reader As New IO.StreamReader(BugWinDir & "\" & Project)
        Dim nextline As String
        While reader.Peek <> -1
            nextline = reader.ReadLine
            If Microsoft.VisualBasic.Left(nextline, 1) = "@" Then
                While Microsoft.VisualBasic.Left(nextline, 1) <> "." AndAlso reader.Peek <> -1
                    nextline = reader.ReadLine
                    nextline = nextline & "                                 "
                    ' The label is exactly 24 characters, so the padding on the line above must
                    ' leave at least that many.
                    If UCase(nextline.Substring(0, 24)) = "BELDEZO BOTTOM DEPTH [M]" Then
                        ' The 24-character label and one separator come first, so the value starts
                        ' at position 26.
                        nextline = Trim(Mid(nextline, 26))
                        X.Cells(ExRow, CurrentCol).Value = nextline
                        Exit While
                    End If
                End While
                ExRow = ExRow + 1
            End If
        End While
        reader.Close()

        objSSRange = objSS.range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        CurrentCol = CurrentCol + 1
        Exit Sub
Error_Renamed:
        If reader IsNot Nothing Then reader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub


End Class
