' Three routines that differ only in their text box each add one spreadsheet column for a
' user-named custom field. Each one advances the shared column counter, formats rows 2 to 1000 of
' that column and writes the field name from its text box as the heading in row 2. It then scans
' the project file and, for each record starting with "@", writes the value after the colon on the
' first line containing that field name. CurrentCol, ExRow, objSS and X are shared form state, so
' calling these in sequence places the fields in adjacent columns after whatever came before.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmQuikXL
	Inherits System.Windows.Forms.Form

    Private Sub CustomField3()
        ' On any error the handler closes the reader and shows the error number and text;
        ' CurrentCol stays advanced and the column keeps any rows already written.
        On Error GoTo ErrorExit


        ' Incrementing first makes this field take the column just after the last one written.
        CurrentCol = CurrentCol + 1
        ' The heading occupies row 2; data starts at row 4 when chkTypeID is checked, otherwise at
        ' row 3.
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 4
        Else
            ExRow = 3
        End If

        ' Formatting covers rows 2 to 1000 only; values for records past that row are still
        ' written but not formatted here.
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(1000, CurrentCol)) 'Entire Column

        objSSRange.columnWidth = 10
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3

        ' Headings
        X.Cells(2, CurrentCol).Value = txtCustomField3.Text

        Dim strString As String
        Dim varVBLine As Integer
        Dim varPosition As String
        Dim varColonPos As Integer

        ' The file is reopened on every call, so each custom field rescans the whole project file
        ' from the start.
        Dim objReader As New System.IO.StreamReader(BugWinDir & "\" & Project)

        Do While objReader.Peek <> -1


            strString = objReader.ReadLine

            If VB.Left(strString, 1) = "@" Then ' Comment
                varPosition = UCase(VB.Trim(txtCustomField3.Text))
                ' The record ends at a line starting with "." or at end of file; after a match the
                ' outer loop skips the record's remaining lines, since they do not start with "@".
                Do While Not VB.Left(strString, 1) = "." AndAlso objReader.Peek <> -1
                    strString = objReader.ReadLine
                    ' Uppercasing the line makes the match against the uppercased field name
                    ' case-insensitive; the added spaces are removed by the Trim below.
                    strString = UCase(strString & "                           ")
                    ' InStr returns a 1-based position or 0, and nonzero counts as true below; an
                    ' empty text box matches the first line of every record.
                    varVBLine = InStr(strString, varPosition)
                    varColonPos = VB.InStr(strString, ":")
                    If varVBLine Then
                        ' For field "priority" and line "Priority: high", the colon is at 9, Mid
                        ' from 10 gives " HIGH" plus padding, and Trim leaves "HIGH"; with no
                        ' colon the whole line is taken.
                        varPosition = VB.Trim(VB.Mid(strString, varColonPos + 1))
                        X.Cells(ExRow, CurrentCol).Value = varPosition
                        Exit Do
                    End If


                Loop
                ' ExRow advances once per record whether or not the field was found, so a record
                ' with no match leaves its cell blank and row order still follows record order.
                ExRow = ExRow + 1
            End If

        Loop
        objReader.Close()

        Exit Sub

ErrorExit:
        If objReader IsNot Nothing Then objReader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub

    End Sub
    ''' <summary>
    ''' Same steps as CustomField3, using txtCustomField4 for both the heading and the match key.
    ''' </summary>
    Private Sub CustomField4()
        On Error GoTo ErrorExit


        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 4
        Else
            ExRow = 3
        End If

        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(1000, CurrentCol)) 'Entire Column

        objSSRange.columnWidth = 10
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3

        ' Headings
        X.Cells(2, CurrentCol).Value = txtCustomField4.Text

        Dim strString As String
        Dim varVBLine As Integer
        Dim varPosition As String
        Dim varColonPos As Integer

        Dim objReader As New System.IO.StreamReader(BugWinDir & "\" & Project)

        Do While objReader.Peek <> -1

            strString = objReader.ReadLine

            If VB.Left(strString, 1) = "@" Then ' Comment
                varPosition = UCase(VB.Trim(txtCustomField4.Text))
                Do While Not VB.Left(strString, 1) = "." AndAlso objReader.Peek <> -1
                    strString = objReader.ReadLine
                    strString = UCase(strString & "                           ")
                    varVBLine = InStr(strString, varPosition)
                    varColonPos = VB.InStr(strString, ":")
                    If varVBLine Then
                        varPosition = VB.Trim(VB.Mid(strString, varColonPos + 1))
                        X.Cells(ExRow, CurrentCol).Value = varPosition
                        Exit Do
                    End If

                Loop
                ExRow = ExRow + 1
            End If
        Loop
        objReader.Close()

        Exit Sub
ErrorExit:
        If objReader IsNot Nothing Then objReader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub

    End Sub
    ''' <summary>
    ''' Same steps as CustomField3, using txtCustomField5 for both the heading and the match key.
    ''' </summary>
    Private Sub CustomField5()
        On Error GoTo ErrorExit

        CurrentCol = CurrentCol + 1
        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 4
        Else
            ExRow = 3
        End If

        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(1000, CurrentCol)) 'Entire Column

        objSSRange.columnWidth = 10
        If XL95 Then
            objSSRange.Orientation = 0
        Else
            objSSRange.Orientation = 0
        End If
        objSSRange.HorizontalAlignment = 3

        ' Headings
        X.Cells(2, CurrentCol).Value = txtCustomField5.Text

        Dim strString As String
        Dim varVBLine As Integer
        Dim varPosition As String
        Dim varColonPos As Integer

        Dim objReader As New System.IO.StreamReader(BugWinDir & "\" & Project)

        Do While objReader.Peek <> -1

            strString = objReader.ReadLine

            If VB.Left(strString, 1) = "@" Then ' Comment
                varPosition = UCase(VB.Trim(txtCustomField5.Text))
                Do While Not VB.Left(strString, 1) = "." AndAlso objReader.Peek <> -1
                    strString = objReader.ReadLine
                    strString = UCase(strString & "                           ")
                    varVBLine = InStr(strString, varPosition)
                    varColonPos = VB.InStr(strString, ":")
                    If varVBLine Then
                        varPosition = VB.Trim(VB.Mid(strString, varColonPos + 1))
                        X.Cells(ExRow, CurrentCol).Value = varPosition
                        Exit Do
                    End If

                Loop
                ExRow = ExRow + 1
            End If
        Loop
        objReader.Close()

        Exit Sub
ErrorExit:
        If objReader IsNot Nothing Then objReader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub
    End Sub
End Class
