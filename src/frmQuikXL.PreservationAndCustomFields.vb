' Fills spreadsheet columns, one per call, from a text file read line by line. Each method moves
' the shared CurrentCol one column right and writes a header. It then scans the file at
' BugWinDir\Project, where a line starting with "@" opens a record that runs to a line starting
' with "." or end of file. Each record fills the next row of the column with the text after the
' colon of its first matching line, or leaves that row blank. Any error shows a message box and
' closes the reader.
Partial Class frmQuikXL
    Inherits System.Windows.Forms.Form

    Private Sub Preservation()
        On Error GoTo ErrorHandler
        ' CurrentCol is shared, so the order of calls decides which column each field lands in.
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = CheckState.Checked Then
            ' Checking chkTypeID moves the header and all data one row down.
            ExRow = 3
        Else
            ExRow = 2
        End If
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        If XL95 Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3

        X.Cells(ExRow, CurrentCol).Value = chkPreservation.Text
        ' Data starts directly under the header: with chkTypeID checked, the header is row 3 and
        ' the first record goes to row 4.
        ExRow = ExRow + 1

        Dim Txt As String, tPos As Short, Temp As String
        Dim objSR As New System.IO.StreamReader(BugWinDir & "\" & Project)
        Do While objSR.Peek <> -1
            Txt = objSR.ReadLine
            If Microsoft.VisualBasic.Left(Txt, 1) = "@" Then
                Temp = ""
                ' On entry Txt is still the "@" line, so the loop always reads at least one line.
                Do While Microsoft.VisualBasic.Left(Txt, 1) <> "." AndAlso objSR.Peek <> -1
                    Txt = objSR.ReadLine
                    If InStr(UCase(Txt), "SAMPLE PRESERVATION:") <> 0 Then
                        tPos = InStr(Txt, ":")
                        ' The value is the trimmed text after the first colon: "Sample
                        ' Preservation: Ice" gives "Ice".
                        Temp = Trim(Mid(Txt, tPos + 1))
                        X.Cells(ExRow, CurrentCol).Value = Temp
                        Exit Do
                    End If
                Loop
                ' ExRow advances once per record even with no match, keeping rows aligned across
                ' columns.
                ExRow = ExRow + 1
            End If
        Loop
        objSR.Close()

        Exit Sub

ErrorHandler:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        If objSR IsNot Nothing Then objSR.Close()
    End Sub
    Private Sub CustomField1()
        On Error GoTo ErrorHandler
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 4
        Else
            ExRow = 3
        End If
        ' Rows 2 to 1000 of the column get the width and alignment.
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(1000, CurrentCol))
        objSSRange.columnWidth = 10
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3

        X.Cells(2, CurrentCol).Value = txtCustomField1.Text

        Dim Txt As String, tPos As Integer, Title As String
        Dim objSR As New System.IO.StreamReader(BugWinDir & "\" & Project)
        Do While objSR.Peek <> -1
            Txt = objSR.ReadLine
            If Microsoft.VisualBasic.Left(Txt, 1) = "@" Then
                ' Title is reset for each record because a match overwrites it with the found
                ' value.
                Title = UCase(Trim(txtCustomField1.Text))
                Do While Microsoft.VisualBasic.Left(Txt, 1) <> "." AndAlso objSR.Peek <> -1
                    Txt = objSR.ReadLine
                    ' Both sides are uppercase, so matching ignores case, but the written value is
                    ' uppercase too. Trim strips the padding.
                    Txt = UCase(Txt & "                           ")
                    Dim Pos As Integer = InStr(Txt, Title)
                    ' Without a colon tPos is 0, so Mid returns the whole padded line.
                    tPos = InStr(Txt, ":")
                    If Pos <> 0 Then
                        Title = Trim(Mid(Txt, tPos + 1))
                        X.Cells(ExRow, CurrentCol).Value = Title
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop
        objSR.Close()

        Exit Sub

ErrorHandler:
        ' The reader is closed before the message box waits for the user.
        If objSR IsNot Nothing Then objSR.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    ''' <summary>
    ''' Same as CustomField1, but keyed on txtCustomField2.
    ''' </summary>
    Private Sub CustomField2()
        On Error GoTo ErrorHandler
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 4
        Else
            ExRow = 3
        End If
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(1000, CurrentCol))
        objSSRange.columnWidth = 10
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3

        X.Cells(2, CurrentCol).Value = txtCustomField2.Text

        Dim Txt As String, tPos As Integer, Title As String
        Dim objSR As New System.IO.StreamReader(BugWinDir & "\" & Project)
        Do While objSR.Peek <> -1
            Txt = objSR.ReadLine
            If Microsoft.VisualBasic.Left(Txt, 1) = "@" Then
                ' Reset per record, as in CustomField1.
                Title = UCase(Trim(txtCustomField2.Text))
                Do While Microsoft.VisualBasic.Left(Txt, 1) <> "." AndAlso objSR.Peek <> -1
                    Txt = objSR.ReadLine
                    Txt = UCase(Txt & "                           ")
                    Dim Pos As Integer = InStr(Txt, Title)
                    tPos = InStr(Txt, ":")
                    If Pos <> 0 Then
                        Title = Trim(Mid(Txt, tPos + 1))
                        X.Cells(ExRow, CurrentCol).Value = Title
                        Exit Do
                    End If
                Loop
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
