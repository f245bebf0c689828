' Fills spreadsheet columns from the project text file, one column per method call. Each method
' writes a header in row 1, then reads the file record by record. A record starts with a line
' beginning "@" and ends at a line beginning "." or at end of file. In each record it looks for a
' key line and writes that line's value to row ExRow at column CurrentCol. The methods share
' ExRow, CurrentCol and objSS, and each one advances CurrentCol, so the column order follows the
' call order.
Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form

    Public Sub DatumName()
        On Error GoTo Err_

        ExRow = 2      'start writing at row ...

        ' Covers one cell per sample below the header; for example, NumSamp = 3 gives rows 2 to 4.
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 50
        objSSRange.HorizontalAlignment = 3

        X.Cells(1, CurrentCol).Value = "Datum name"

        Dim FileReader As New System.IO.StreamReader(BugWinDir & "\" + Project)
        Dim OneLine As String
        Do While FileReader.Peek <> -1
            OneLine = FileReader.ReadLine
            If Microsoft.VisualBasic.Left(OneLine, 1) = "@" Then
                ' On the first pass OneLine is still the "@" line, so the loop always reads at
                ' least one line of the record.
                Do While Microsoft.VisualBasic.Left(OneLine, 1) <> "." AndAlso FileReader.Peek <> -1
                    OneLine = FileReader.ReadLine
                    ' Padding keeps Substring(0, 18) from throwing on lines shorter than the key.
                    OneLine = OneLine + "                               "
                    If UCase(OneLine.Substring(0, 18)) = "BELDEZO DATUM NAME" Then
                        ' Skips the 18-character key and one separator character, so the value
                        ' starts at column 20.
                        OneLine = Trim(Microsoft.VisualBasic.Mid(OneLine, 20))
                        X.Cells(ExRow, CurrentCol).Value = OneLine
                        ' Only the first matching line in a record is used.
                        Exit Do
                    End If
                Loop
                ' This runs once per "@" record whether or not the key was found, so a record
                ' without the key leaves a blank cell and later records stay in their rows.
                ExRow += 1      ' Move to the next row
            End If
        Loop
        FileReader.Close()

        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        ' The next method called writes into the following column.
        CurrentCol += 1
        Exit Sub

Err_:
        If FileReader IsNot Nothing Then FileReader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub


    Public Sub Preservation()
        On Error GoTo Err_

        ExRow = 2      'start writing at row ...

        objSSRange = objSS.Range(objSS.Cells(1, CurrentCol), objSS.Cells(1, CurrentCol))
        objSSRange.columnWidth = 10
        If XL95 = True Then
            ' The rotation value for the header cell depends on the XL95 flag.
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3

        X.Cells(1, CurrentCol).Value = "Preservation"

        Dim FileReader As New System.IO.StreamReader(BugWinDir & "\" + Project)
        Dim OneLine As String
        Dim j As Integer
        Do While FileReader.Peek <> -1
            OneLine = FileReader.ReadLine
            If Microsoft.VisualBasic.Left(OneLine, 1) = "@" Then
                Do While Microsoft.VisualBasic.Left(OneLine, 1) <> "." AndAlso FileReader.Peek <> -1
                    OneLine = FileReader.ReadLine
                    OneLine = OneLine + "                                    "
                    ' Or evaluates both Substring calls, so the padding must cover at least 19
                    ' characters.
                    If UCase(OneLine.Substring(0, 12)) = "PRESERVATION" Or UCase(OneLine.Substring(0, 19)) = "SAMPLE PRESERVATION" Then
                        ' For "Preservation: ethanol", j is 13 and the value becomes "ethanol".
                        ' With no colon, InStr returns 0 and Mid keeps the whole line.
                        j = InStr(OneLine, ":")
                        OneLine = Trim(Microsoft.VisualBasic.Mid(OneLine, j + 1))
                        ' Only the first character of the value is kept.
                        OneLine = OneLine.Substring(0, 1)
                        ' Appends the code typed in txtPresCode in brackets, giving something like
                        ' "e [code]".
                        X.Cells(ExRow, CurrentCol).Value = OneLine & " [" & txtPresCode.Text & "]"
                        Exit Do
                    End If
                Loop
                ExRow += 1      ' Move to the next row
            End If
        Loop
        FileReader.Close()

        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        CurrentCol += 1
        Exit Sub

Err_:
        If FileReader IsNot Nothing Then FileReader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

End Class
