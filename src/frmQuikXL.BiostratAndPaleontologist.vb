' Two routines each add a column to the spreadsheet to the right of the current one, write a
' checkbox caption as its header, then read the project file and write one value per record into
' the rows below. A record starts at a line beginning with "@". Biostrat takes the text after "!"
' on the record's first such line. PaleontID takes the text from character 16 of the first line
' starting with "PALEONT" in any case. Both share the form state CurrentCol and ExRow and advance
' CurrentCol, so successive calls fill adjacent columns.
Partial Class frmQuikXL
    Inherits System.Windows.Forms.Form

    Private Sub Biostrat()

        On Error GoTo errhandler

        CurrentCol = CurrentCol + 1

        ' The header goes to row 3 when chkTypeID is checked, otherwise to row 2, and data rows
        ' follow directly below it.
        If chkTypeID.CheckState = 1 Then
            ExRow = 3
        Else
            ExRow = 2
        End If

        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))

        objSSRange.columnWidth = 50

        If XL95 = True Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If

        objSSRange.HorizontalAlignment = 3

        X.Cells(ExRow, CurrentCol).Value = chkBiostrat.Text
        ExRow = ExRow + 1

        Dim filereader As String

        'formatted file
        Dim FILE_NAME1 As String = BugWinDir & "\" & Project
        Dim objReader As New System.IO.StreamReader(FILE_NAME1)
        Dim SearchCode As String

        Do While objReader.Peek() <> -1
            filereader = objReader.ReadLine()

            ' For example, the lines "@A", "!  X12" and "." put "X12" into the current row.
            If Strings.Left(filereader, 1) = "@" Then
                SearchCode = ""
                ' A record's scan ends at its "." line, at its first "!" line or at the end of the
                ' file, so only the first code per record is written.
                Do While Strings.Left(filereader, 1) <> "." AndAlso objReader.Peek() <> -1
                    filereader = objReader.ReadLine
                    If Strings.Left(filereader, 1) = "!" Then
                        SearchCode = Trim(Mid(filereader, 2))

                        X.Cells(ExRow, CurrentCol).Value = SearchCode

                        Exit Do
                    End If
                Loop
                ' The row advances once per "@" record even when no code was found, so a record
                ' without one leaves a blank cell and keeps the rows in line with the records.
                ExRow = ExRow + 1
            End If
        Loop

        objReader.Close()

        Exit Sub

errhandler:
        ' The reader is closed if it was opened and the error is shown, and the cells already
        ' written stay in place.
        If objReader IsNot Nothing Then objReader.Close()
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))

    End Sub
    Sub PaleontID()

        On Error GoTo errhandler

        CurrentCol = CurrentCol + 1

        If chkTypeID.CheckState = 1 Then
            ExRow = 3
        Else
            ExRow = 2
        End If

        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))

        ' The column is narrow, and its header is rotated by a different orientation value under
        ' XL95.
        objSSRange.columnWidth = 5
        If XL95 = True Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3

        X.Cells(ExRow, CurrentCol).Value = chkPaleontID.Text
        ExRow = ExRow + 1

        Dim filereader As String

        'formatted file
        Dim FILE_NAME1 As String = BugWinDir & "\" & Project
        Dim objReader As New System.IO.StreamReader(FILE_NAME1)
        Dim SearchCode As String

        Do While objReader.Peek() <> -1
            filereader = objReader.ReadLine()

            If Strings.Left(filereader, 1) = "@" Then
                SearchCode = ""
                Do While Strings.Left(filereader, 1) <> "." AndAlso objReader.Peek() <> -1
                    filereader = objReader.ReadLine
                    filereader = filereader & "            "
                    If UCase(Strings.Left(filereader, 7)) = "PALEONT" Then
                        ' A line of "Paleont", then eight more characters, then "J5" yields "J5".
                        SearchCode = Trim(Mid(filereader, 16))

                        X.Cells(ExRow, CurrentCol).Value = SearchCode

                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop

        objReader.Close()

        ' The remaining cells below the last record, down to row 500, are centred too.
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(500, CurrentCol))

        objSSRange.HorizontalAlignment = 3

        Exit Sub

errhandler:
        If objReader IsNot Nothing Then objReader.Close()
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))

    End Sub

End Class
