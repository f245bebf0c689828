'NOTE:  All subs/fns are in alpha order EXCEPT Event Procedures for Controls, which
'       are in order according to the order they appear on the screen, top to bottom,
'       left to right, and the subs/fns that they call.  The first mention of each
'       subsidiary sub/fn is alpha ordered, even though a later mention may be in
'       a different location.
Imports System.IO
Partial Class frmQuikXL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call moves one column right of the last one written, so calling these subs in turn
    ''' builds adjacent columns; the header goes on row 3 when the type ID box is checked and on row
    ''' 2 otherwise.
    ''' </summary>
    Private Sub Bathymetry()
        On Error GoTo Err_Handler
        CurrentCol = CurrentCol + 1

        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else : ExRow = 2
        End If

        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        ' The XL95 flag chooses the orientation value passed to Excel for the rotated header.
        If XL95 Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3
        objSSRange.columnWidth = 20
        X.Cells(ExRow, CurrentCol).Value = chkBathym.Text
        ExRow = ExRow + 1

        Dim TheFile As StreamReader
        ' Rereads the whole project file at BugWinDir\Project on each call.
        TheFile = New StreamReader(BugWinDir & "\" & Project)
        Dim strData As String
        Dim strBathym As String
        Dim intStr As Integer

        ' A record runs from a line starting with "@" to a line starting with "."; each record
        ' gets exactly one row, so rows line up with the other columns built the same way.
        Do While TheFile.Peek <> -1
            strData = TheFile.ReadLine
            If Microsoft.VisualBasic.Left(strData, 1) = "@" Then
                strBathym = 0
                ' The first matching line in the record wins. Exit Do leaves the rest of the
                ' record to the outer loop, which skips it because it acts only on "@" lines.
                Do While Not Microsoft.VisualBasic.Left(strData, 1) = "." AndAlso TheFile.Peek <> -1
                    strData = TheFile.ReadLine
                    If Microsoft.VisualBasic.Left(strData, 1) = ")" Then
                        strBathym = Trim(Mid(strData, 2))
                        X.Cells(ExRow, CurrentCol).Value = strBathym
                        Exit Do
                    ElseIf UCase(Microsoft.VisualBasic.Left(strData, 6)) = "BATHYM" Then
                        ' For "Bathymetry: sand" the colon is at 11, so Mid from 12 trims to
                        ' "sand". With no colon InStr gives 0, and the whole line is kept.
                        intStr = InStr(strData, ":")
                        strBathym = Trim(Mid(strData, intStr + 1))
                        X.Cells(ExRow, CurrentCol).Value = strBathym
                        Exit Do
                    End If
                Loop
                ' The row advances even when no value was found, leaving that record's cell blank.
                ExRow = ExRow + 1
            End If
        Loop
        TheFile.Close()
        Exit Sub
Err_Handler:
        ' Rows already written stay in the sheet; the reader is closed and the error shown.
        If TheFile IsNot Nothing Then TheFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub Footnotes()
        On Error GoTo Err_Handler
        ' The same column and header-row steps as Bathymetry, with a 30-wide unrotated header.
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else : ExRow = 2
        End If

        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        objSSRange.columnWidth = 30
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = chkFootnotes.Text
        ExRow = ExRow + 1

        Dim TheFile As StreamReader
        TheFile = New StreamReader(BugWinDir & "\" & Project)
        Dim strData As String
        Dim strFoot As String

        Do While TheFile.Peek <> -1
            strData = TheFile.ReadLine
            If Microsoft.VisualBasic.Left(strData, 1) = "@" Then
                strFoot = ""
                ' Every "*" line in the record is gathered, not just the first.
                Do While Not Microsoft.VisualBasic.Left(strData, 1) = "." AndAlso TheFile.Peek <> -1
                    strData = TheFile.ReadLine
                    If UCase(Microsoft.VisualBasic.Left(strData, 1)) = "*" Then
                        ' Lines "*A" and "* B" give " *A *B", with a leading space.
                        strFoot = strFoot & " *" & Trim(Mid(strData, 2))
                    End If
                Loop
                ' Written for every record, so a record with no footnotes gets an empty string.
                X.Cells(ExRow, CurrentCol).Value = strFoot
                ExRow = ExRow + 1
            End If
        Loop
        TheFile.Close()
        Exit Sub
Err_Handler:
        If TheFile IsNot Nothing Then TheFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub SecndryCmmnt()
        On Error GoTo Err_Handler
        ' The same column and header-row steps, with a 50-wide header.
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else : ExRow = 2
        End If

        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        objSSRange.columnWidth = 50
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = chkSecondaryComment.Text
        ExRow = ExRow + 1

        Dim TheFile As StreamReader
        TheFile = New StreamReader(BugWinDir & "\" & Project)
        Dim strData As String
        Dim strComment As String

        Do While TheFile.Peek <> -1
            strData = TheFile.ReadLine
            If Microsoft.VisualBasic.Left(strData, 1) = "@" Then
                strComment = ""
                Do While Not Microsoft.VisualBasic.Left(strData, 1) = "." AndAlso TheFile.Peek <> -1
                    strData = TheFile.ReadLine
                    ' Matches the 17-character label in any case.
                    If UCase(Microsoft.VisualBasic.Left(strData, 17)) = "SECONDARY COMMENT" Then
                        ' Starts at character 20, skipping the two characters after the label, so
                        ' "Secondary Comment: abc" gives "abc".
                        strComment = Trim(Mid(strData, 20))
                        X.Cells(ExRow, CurrentCol).Value = strComment
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop
        TheFile.Close()
        Exit Sub
Err_Handler:
        If TheFile IsNot Nothing Then TheFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

End Class
