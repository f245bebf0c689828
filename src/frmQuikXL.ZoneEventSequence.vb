' Each of three routines adds one worksheet column that lists, for every record in the project
' file, the value of one tagged field: zone, event or sequence. Each one advances the shared
' CurrentCol, picks the header row from the type-ID checkbox, formats the column and writes the
' checkbox caption as its header. It then rereads the file line by line, where a line starting
' with "@" opens a record. Every record takes one row whether or not the field was found, so
' columns written from the same file keep their rows aligned.
Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Class frmQuikXL
    Inherits System.Windows.Forms.Form

    Private Sub Zone()
        On Error GoTo ErrorHandler

        ' CurrentCol is shared, so each call claims the next column and the order of calls sets
        ' the column order.
        CurrentCol = CurrentCol + 1

        ' The header goes in row 3 when the type-ID box is checked and in row 2 otherwise.
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If

        ' Only the header cell gets width, orientation and centring here.
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))

        objSSRange.columnWidth = 12

        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If

        objSSRange.HorizontalAlignment = 3

        X.Cells(ExRow, CurrentCol).Value = chkZone.Text
        ExRow = ExRow + 1

        Dim aLine, aTitle As String

        Dim objSR As StreamReader = New StreamReader(BugWinDir & "\" & Project)

        Do While objSR.Peek <> -1
            aLine = objSR.ReadLine
            ' A line starting with "@" opens a record, and the row for that record is the current
            ' ExRow.
            If VB.Left(aLine, 1) = "@" Then
                aTitle = ""

                ' The scan ends at a line starting with "." or at end of file, or at the first
                ' "ZONE:" match in any case. Lines the scan leaves unread are skipped by the outer
                ' loop because they do not start with "@".
                While VB.Left(aLine, 1) <> "."
                    aLine = objSR.ReadLine
                    If aLine Is Nothing Then Exit While

                    If UCase(VB.Left(aLine, 5)) = "ZONE:" Then
                        ' The text after the five-character tag is trimmed, so "Zone:  North"
                        ' gives "North".
                        aTitle = Trim(Mid(aLine, 6))
                        X.Cells(ExRow, CurrentCol).Value = aTitle
                        Exit While
                    End If
                End While
                ' The row advances even when no zone was found, which leaves a blank cell for that
                ' record.
                ExRow = ExRow + 1
            End If
        Loop

        objSR.Close()
        Exit Sub

ErrorHandler:
        If objSR IsNot Nothing Then objSR.Close()
        ' On any error the reader is closed and the message is shown, and cells already written
        ' stay in the sheet.
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub BioEvent()
        On Error GoTo ErrorHandler

        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        ' The formatting spans from the header row down to row 800.
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(800, CurrentCol))

        objSSRange.columnWidth = 12

        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If

        objSSRange.HorizontalAlignment = 3

        X.Cells(ExRow, CurrentCol).Value = chkEvent.Text
        ExRow = ExRow + 1

        Dim aLine, aTitle As String

        Dim objSR As StreamReader = New StreamReader(BugWinDir & "\" & Project)

        Do While objSR.Peek <> -1
            aLine = objSR.ReadLine
            If VB.Left(aLine, 1) = "@" Then
                aTitle = ""

                While VB.Left(aLine, 1) <> "."
                    aLine = objSR.ReadLine
                    If aLine Is Nothing Then Exit While

                    If UCase(VB.Left(aLine, 6)) = "EVENT:" Then
                        ' Mid from 7 skips the six-character "EVENT:" tag.
                        aTitle = Trim(Mid(aLine, 7))
                        X.Cells(ExRow, CurrentCol).Value = aTitle
                        Exit While
                    End If
                End While
                ExRow = ExRow + 1
            End If
        Loop

        objSR.Close()
        Exit Sub

ErrorHandler:
        If objSR IsNot Nothing Then objSR.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub Sequence()
        On Error GoTo ErrorHandler

        CurrentCol = CurrentCol + 1

        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If

        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))

        objSSRange.columnWidth = 10

        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If

        objSSRange.HorizontalAlignment = 3

        X.Cells(ExRow, CurrentCol).Value = chkSequence.Text
        ExRow = ExRow + 1

        Dim aLine, aTitle As String

        Dim objSR As StreamReader = New StreamReader(BugWinDir & "\" & Project)

        Do While objSR.Peek <> -1
            aLine = objSR.ReadLine
            If VB.Left(aLine, 1) = "@" Then
                aTitle = ""

                While VB.Left(aLine, 1) <> "."
                    aLine = objSR.ReadLine
                    If aLine Is Nothing Then Exit While
                    ' The padding keeps Substring(0, 9) from throwing on lines shorter than nine
                    ' characters. Trim later removes it, so "SEQUENCE:4" yields "4".
                    aLine = aLine & "                                             "
                    If UCase(aLine.Substring(0, 9)) = "SEQUENCE:" Then
                        aTitle = Trim(Mid(aLine, 10))
                        X.Cells(ExRow, CurrentCol).Value = aTitle
                        Exit While
                    End If
                End While
                ExRow = ExRow + 1
            End If
        Loop

        objSR.Close()
        Exit Sub

ErrorHandler:
        If objSR IsNot Nothing Then objSR.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
End Class
