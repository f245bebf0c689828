' Adds three worksheet columns, for lithology text, thermal maturity numbers and sample status,
' and fills them from the project data file. Each method takes the next column from the shared
' CurrentCol and writes a header in row 2, or row 3 when chkTypeID is checked. It then reads the
' records in the file, each starting at an "@" line and ending at a "." line, and writes the text
' after the colon of the first matching line. ExRow moves down one row per record, matched or not,
' so rows line up across columns.
Imports System.IO

Partial Friend Class frmQuikXL
    Inherits System.Windows.Forms.Form

    Private Sub Lithology()
        On Error GoTo ErrorMsg
        ' CurrentCol is shared state, so the order of calls fixes the column order.
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        Me.objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        ' Only this column is widened, because lithology values are free text.
        objSSRange.columnWidth = 30
        ' Both branches set 0, so this header stays horizontal whatever XL95 is.
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = chkLitho.Text
        ExRow = ExRow + 1
        'Open data file to mark cells
        Dim FileStmnt, ThisData As String
        Dim Pos As Short

        ' The data file is the Project name joined to the BugWinDir folder.
        Dim FileName = BugWinDir & "\" & Project

        Dim MyFile As StreamReader = New StreamReader(FileName)

        Do While MyFile.Peek() <> -1
            FileStmnt = MyFile.ReadLine()
            If Microsoft.VisualBasic.Left(FileStmnt, 1) = "@" Then        'Need to write to XL
                'Scan rest of datafile for record
                ThisData = ""
                ' ReadLine returns Nothing at end of file, so an unterminated last record still
                ' ends the scan.
                Do While FileStmnt IsNot Nothing AndAlso Microsoft.VisualBasic.Left(FileStmnt, 1) <> "."
                    FileStmnt = MyFile.ReadLine()
                    ' InStr returns a position, and any nonzero value counts as True. A line
                    ' starting with "$" also matches.
                    If Microsoft.VisualBasic.Left(FileStmnt, 1) = "$" Or InStr(UCase(FileStmnt), "LITHOLOGY:") Then
                        ' With no colon, Pos is 0 and Mid starts at 1, so the whole trimmed line
                        ' is written.
                        Pos = InStr(FileStmnt, ":")
                        ThisData = Trim(Mid(FileStmnt, Pos + 1))
                        X.Cells(ExRow, CurrentCol).Value = ThisData
                        Exit Do
                    End If
                Loop
                ' The row advances even when no field matched, leaving that cell blank.
                ExRow = ExRow + 1
            End If
        Loop
        MyFile.Close()                          'Close the file
        Exit Sub
ErrorMsg:
        ' The reader is closed on failure too, so the file is not left open.
        If MyFile IsNot Nothing Then MyFile.Close()
        ' Rows already written stay in the sheet, and the column is still used up.
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))
        Exit Sub
    End Sub

    Private Sub ThermMat()
        On Error GoTo ErrorMsg
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        Me.objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        ' Excel 95 takes code 2 here, while later versions take 90 to rotate the header text.
        If XL95 = True Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = chkThermMat.Text
        ExRow = ExRow + 1
        'Open data file to mark cells
        Dim FileStmnt As String
        Dim ThisData As Single
        Dim Pos As Short

        Dim FileName = BugWinDir & "\" & Project

        Dim MyFile As StreamReader = New StreamReader(FileName)

        Do While MyFile.Peek() <> -1
            FileStmnt = MyFile.ReadLine()
            If Microsoft.VisualBasic.Left(FileStmnt, 1) = "@" Then        'Need to write to XL
                'Scan rest of datafile for record
                ThisData = 0
                Do While FileStmnt IsNot Nothing AndAlso Microsoft.VisualBasic.Left(FileStmnt, 1) <> "."
                    FileStmnt = MyFile.ReadLine()
                    ' Matches a line starting with lowercase "t", or "THERM" anywhere in any case.
                    If Microsoft.VisualBasic.Left(FileStmnt, 1) = "t" Or InStr(UCase(FileStmnt), "THERM") Then
                        Pos = InStr(FileStmnt, ":")
                        ThisData = Trim(Mid(FileStmnt, Pos + 1))
                        X.Cells(ExRow, CurrentCol).Value = ThisData
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop
        MyFile.Close()                      'Close the file
        Exit Sub
ErrorMsg:
        If MyFile IsNot Nothing Then MyFile.Close()
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))
        Exit Sub
    End Sub

    Private Sub SampStatus()
        On Error GoTo ErrorMsg
        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        Me.objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        If XL95 = True Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = chkSampStatus.Text
        ExRow = ExRow + 1
        'Open data file to mark cells
        Dim FileStmnt, ThisData As String
        Dim Pos As Short

        Dim FileName = BugWinDir & "\" & Project

        Dim MyFile As StreamReader = New StreamReader(FileName)

        Do While MyFile.Peek() <> -1
            FileStmnt = MyFile.ReadLine()
            If Microsoft.VisualBasic.Left(FileStmnt, 1) = "@" Then        'Need to write to XL
                'Scan rest of datafile for record
                ThisData = ""
                Do While FileStmnt IsNot Nothing AndAlso Microsoft.VisualBasic.Left(FileStmnt, 1) <> "."
                    FileStmnt = MyFile.ReadLine()
                    ' Only the phrase "SAMPLE STATUS", in any case, selects the line.
                    If InStr(UCase(FileStmnt), "SAMPLE STATUS") Then
                        Pos = InStr(FileStmnt, ":")
                        ThisData = Trim(Mid(FileStmnt, Pos + 1))
                        X.Cells(ExRow, CurrentCol).Value = ThisData
                        Exit Do
                    End If
                Loop
                ' Keeps one row per "@" record, in line with the other columns.
                ExRow = ExRow + 1
            End If
        Loop
        MyFile.Close()                          'Close the file
        Exit Sub
ErrorMsg:
        If MyFile IsNot Nothing Then MyFile.Close()
        ' Shows the error and leaves the column partly filled.
        MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))
        Exit Sub
    End Sub

End Class
