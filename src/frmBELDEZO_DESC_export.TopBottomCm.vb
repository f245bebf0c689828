' Fills the "Top [cm]" and "Bottom [cm]" columns of the spreadsheet export with values read from
' the project text file. Each method scans the file for blocks that open with a line starting "@",
' searches each block up to a line starting "." for its labelled entry, and writes the text after
' the label into row ExRow. Both write to CurrentCol and then advance it, so the order of the
' calls sets the order of the columns.
Imports System.IO

Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form

    Sub Top_cm()
        On Error GoTo Err_Handler

        ExRow = 2
        Dim obj As String
        Dim myFile As StreamReader

        ' Rows 2 through NumSamp+1 hold one sample each below the header in row 1.
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(Module1.NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 10
        objSSRange.HorizontalAlignment = 3

        X.Cells(1, CurrentCol).Value = "Top [cm]"

        myFile = New StreamReader(BugWinDir & "\" & Project)

        Do While myFile.Peek <> -1
            obj = myFile.ReadLine()
            If Strings.Left(obj, 1) = "@" Then
                ' The search stops at the block's closing "." line or at end of file, so a missing
                ' label never reads into the next block.
                Do While Strings.Left(obj, 1) <> "." AndAlso myFile.Peek <> -1
                    obj = myFile.ReadLine()
                    ' Pads the line so Substring(0, 16) cannot fail on lines shorter than the
                    ' 16-character label.
                    obj = obj & "                                      "
                    If UCase(obj.Substring(0, 16)) = "BELDEZO TOP [CM]" Then
                        ' Mid is 1-based, so position 18 skips the label and one separator: "BELDEZO
                        ' Top [cm] 12.5" gives "12.5".
                        obj = Trim(Mid(obj, 18))
                        X.Cells(ExRow, CurrentCol).Value = obj
                        Exit Do
                    End If
                Loop
                ' ExRow moves on once per "@" block even when no label was found, leaving that
                ' cell blank so the rows stay in step with the blocks.
                ExRow = ExRow + 1
            End If
        Loop
        myFile.Close()

        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3

        CurrentCol += 1

        Exit Sub

Err_Handler:
        ' On a failure the reader is closed before the message, and CurrentCol is not advanced, so
        ' the next column reuses this one.
        If myFile IsNot Nothing Then myFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub

    End Sub

    Sub Bottom_cm()
        On Error GoTo Err_Handler

        ExRow = 2
        Dim obj As String
        Dim myFile As StreamReader

        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(Module1.NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 12
        objSSRange.HorizontalAlignment = 3

        X.Cells(1, CurrentCol).Value = "Bottom [cm]"

        myFile = New StreamReader(BugWinDir & "\" & Project)

        Do While myFile.Peek <> -1
            obj = myFile.ReadLine()
            If Strings.Left(obj, 1) = "@" Then
                Do While Strings.Left(obj, 1) <> "." AndAlso myFile.Peek <> -1
                    obj = myFile.ReadLine()
                    ' The padding has the same purpose as in Top_cm, here for the 19-character
                    ' label.
                    obj = obj & "                                           "
                    If UCase(obj.Substring(0, 19)) = "BELDEZO BOTTOM [CM]" Then
                        ' Position 21 skips the 19-character label and one separator.
                        obj = Trim(Mid(obj, 21))
                        X.Cells(ExRow, CurrentCol).Value = obj
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop
        myFile.Close()

        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3

        CurrentCol += 1

        Exit Sub

Err_Handler:
        If myFile IsNot Nothing Then myFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub
    End Sub

End Class
