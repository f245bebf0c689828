' Three routines each add one spreadsheet column listing a single field for every record in the
' project file at BugWinDir\Project. They share the form's CurrentCol, ExRow, objSS and X: each
' call moves one column right, writes a header, then writes one row per record. A record is a
' block that begins with a line starting with "@" and ends at a line starting with ".". Rows stay
' lined up across columns because ExRow advances once per record, whether or not the field was
' found.
Imports System.IO

Partial Friend Class frmQuikXL
    Inherits System.Windows.Forms.Form

    Public Sub SampleSize()

        On Error GoTo Err_chkSampleSize_Click

        CurrentCol = CurrentCol + 1
        ' When chkTypeID is checked, the header sits on row 3 instead of row 2.
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        objSSRange = objSS.Range(objSS.Cells(Me.ExRow, Me.CurrentCol), objSS.Cells(Me.ExRow, Me.CurrentCol))
        objSSRange.columnWidth = 8
        ' The rotation value depends on whether XL95 is set.
        If XL95 Then
            objSSRange.Orientation = 2
        Else
            objSSRange.Orientation = 90
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(Me.ExRow, Me.CurrentCol).Value = Me.chkSampSize.Text
        ExRow = ExRow + 1
        ' The file is reread from its start on every call, so each column scans the project
        ' independently.
        Dim InFile As New IO.StreamReader(BugWinDir & "\" & Project)
        Dim s As String

        While InFile.Peek() <> -1 'mientras no sea el final del archivo
            s = InFile.ReadLine()
            If Microsoft.VisualBasic.Left(s, 1) = "@" Then
                ' The test first sees the "@" line itself, so the loop always runs at least once.
                ' It stops at the closing "." line, at end of file, or when the field is found.
                Do Until Microsoft.VisualBasic.Left(s, 1) = "." OrElse InFile.Peek() = -1
                    s = InFile.ReadLine
                    ' Padding with twelve spaces keeps Substring(0, 12) from throwing on short
                    ' lines. For example, "Sample size: 25" becomes a padded line, and Mid(s, 13)
                    ' trimmed gives "25".
                    s = s & "            "
                    If UCase(s.Substring(0, 12)) = "SAMPLE SIZE:" Then
                        SampSize = Trim(Mid(s, 13))
                        X.Cells(Me.ExRow, Me.CurrentCol).Value = SampSize
                        Exit Do
                    End If
                Loop
                ' This advances once per record, so a record without the field leaves its cell
                ' blank.
                ExRow = ExRow + 1
            End If
        End While
        InFile.Close()
        ' Centers the cells from the row after the last record down to row 500.
        objSSRange = objSS.Range(objSS.Cells(Me.ExRow, Me.CurrentCol), objSS.Cells(500, Me.CurrentCol))
        objSSRange.HorizontalAlignment = 3

Exit_chkSampleSize_Click:
        Exit Sub

Err_chkSampleSize_Click:
        ' InFile is Nothing if the error came before the reader was opened.
        If InFile IsNot Nothing Then InFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Resume Exit_chkSampleSize_Click

    End Sub

    Private Sub Age()

        On Error GoTo Err_Age

        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        objSSRange = objSS.Range(objSS.Cells(Me.ExRow, Me.CurrentCol), objSS.Cells(Me.ExRow, Me.CurrentCol))
        objSSRange.columnWidth = 30
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(Me.ExRow, Me.CurrentCol).Value = Me.chkAge.Text
        ExRow = ExRow + 1
        Dim InFile As New IO.StreamReader(BugWinDir & "\" & Project)
        Dim s, A As String

        While InFile.Peek() <> -1 'mientras no sea el final del archivo
            s = InFile.ReadLine()
            If Microsoft.VisualBasic.Left(s, 1) = "@" Then
                A = ""
                Do Until Microsoft.VisualBasic.Left(s, 1) = "." OrElse InFile.Peek() = -1
                    s = InFile.ReadLine
                    ' Left returns the whole string for lines shorter than 4 characters, so no
                    ' padding is needed here. The match ignores case.
                    If UCase(Microsoft.VisualBasic.Left(s, 4)) = "AGE:" Then
                        A = Trim(Mid(s, 5))
                        X.Cells(Me.ExRow, Me.CurrentCol).Value = A
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        End While
        InFile.Close()

Exit_Age:
        Exit Sub

Err_Age:
        If InFile IsNot Nothing Then InFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Resume Exit_Age

    End Sub

    Private Sub Ma()

        On Error GoTo Err_Ma

        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 3
        Else
            ExRow = 2
        End If
        objSSRange = objSS.Range(objSS.Cells(Me.ExRow, Me.CurrentCol), objSS.Cells(Me.ExRow, Me.CurrentCol))
        objSSRange.columnWidth = 8
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3
        X.Cells(Me.ExRow, Me.CurrentCol).Value = Me.chkMa.Text
        ExRow = ExRow + 1
        Dim InFile As New IO.StreamReader(BugWinDir & "\" & Project)
        Dim s, A As String

        While InFile.Peek() <> -1 'mientras no sea el final del archivo
            s = InFile.ReadLine()
            If Microsoft.VisualBasic.Left(s, 1) = "@" Then
                A = ""
                Do Until Microsoft.VisualBasic.Left(s, 1) = "." OrElse InFile.Peek() = -1
                    s = InFile.ReadLine
                    ' Same record scan as in Age, matching "MA:" and taking the text from position
                    ' 4.
                    If UCase(Microsoft.VisualBasic.Left(s, 3)) = "MA:" Then
                        A = Trim(Mid(s, 4))
                        X.Cells(Me.ExRow, Me.CurrentCol).Value = A
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        End While
        InFile.Close()

Exit_Ma:
        Exit Sub

Err_Ma:
        If InFile IsNot Nothing Then InFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Resume Exit_Ma

    End Sub

End Class
