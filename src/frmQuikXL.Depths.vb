' Reads the file at BugWinDir\Project line by line and copies each line that starts with "@" into
' worksheet X as a depth. DoSingleDepthOnly writes one value per row in column 1; DoDepths splits
' "top-bottom" ranges into columns 1 and 2. Both share ExRow as the running row, use
' objSS/objSSRange to set widths and alignment, and show any error in a message box.
Imports System.IO

Partial Friend Class frmQuikXL
    Inherits System.Windows.Forms.Form

    Private Sub DoSingleDepthOnly()
        'columnWidth
        On Error GoTo Err_Renamed

        Dim Depth As String
        Dim STR As String
        Dim sr As StreamReader

        objSSRange = objSS.Range(objSS.Cells(1, 1), objSS.Cells(1, 1))
        objSSRange.columnWidth = 10

        sr = New StreamReader(BugWinDir & "\" & Project)
        ' The heading row is 3 when type IDs are checked and 2 otherwise. Depth values go on the
        ' rows below it.
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If

        X.Cells(ExRow, 1).Value = "Depth"

        Do While sr.Peek <> -1
            STR = sr.ReadLine
            If Microsoft.VisualBasic.Left(STR, 1) = "@" Then
                ExRow = ExRow + 1
                ' The text after "@" is trimmed, and Val converts it. For example, "@ 12.5"
                ' becomes 12.5, and text that is not numeric becomes 0.
                Depth = Trim(Mid(STR, 2))
                X.Cells(ExRow, 1).Value = Val(Depth)
            End If
        Loop

        sr.Close()

        objSSRange = objSS.Range(objSS.Cells(3, 1), objSS.Cells(ExRow, 1))
        objSSRange.HorizontalAlignment = 2
        Exit Sub
Err_Renamed:
        ' The reader is closed only if it was opened. The error number and its text are then
        ' shown, and the sub returns without rethrowing.
        If Not sr Is Nothing Then sr.Close()
        MsgBox(Err.Number & "-" & ErrorToString(Err.Number))
    End Sub

    Private Sub DoDepths()
        'columnWidth
        On Error GoTo Err_Renamed

        Dim Depth As String
        Dim STR As String
        Dim StrLen As Short
        Dim Dep1 As String
        Dim Dep2 As String
        Dim sr As StreamReader

        objSSRange = objSS.Range(objSS.Cells(1, 1), objSS.Cells(1, 1))
        objSSRange.columnWidth = 10

        objSSRange = objSS.Range(objSS.Cells(1, 2), objSS.Cells(1, 2))
        objSSRange.columnWidth = 10

        sr = New StreamReader(BugWinDir & "\" & Project)
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If

        X.Cells(ExRow, 1).Value = "Top"
        X.Cells(ExRow, 2).Value = "Bottom"
        ExRow = ExRow + 1

        Do While sr.Peek <> -1
            STR = sr.ReadLine
            Dep1 = ""
            Dep2 = ""
            If Microsoft.VisualBasic.Left(STR, 1) = "@" Then
                Depth = Trim(Mid(STR, 2))
                ' For "@10-20", InStr returns 3, so Dep1 is "10" and Dep2 is "20". Without a dash,
                ' the raw text goes into column 1 unconverted and column 2 is blanked.
                StrLen = InStr(Depth, "-")
                If StrLen <> 0 Then
                    Dep1 = Depth.Substring(0, StrLen - 1)
                    Dep2 = Mid(Depth, StrLen + 1)

                    X.Cells(ExRow, 1).Value = Val(Dep1)
                    X.Cells(ExRow, 2).Value = Val(Dep2)

                Else
                    X.Cells(ExRow, 1).Value = Depth
                    X.Cells(ExRow, 2).Value = ""
                End If
                ExRow = ExRow + 1
            End If
        Loop

        sr.Close()

        objSSRange = objSS.Range(objSS.Cells(3, 1), objSS.Cells(ExRow, 1))
        objSSRange.HorizontalAlignment = 2

        objSSRange = objSS.Range(objSS.Cells(3, 2), objSS.Cells(ExRow, 2))
        objSSRange.HorizontalAlignment = 2

        ' Of the two routines, only DoDepths advances the shared CurrentCol counter, and only by
        ' one.
        CurrentCol = CurrentCol + 1

        Exit Sub
Err_Renamed:
        If Not sr Is Nothing Then sr.Close()
        MsgBox(Err.Number & "-" & ErrorToString(Err.Number))
    End Sub

End Class
