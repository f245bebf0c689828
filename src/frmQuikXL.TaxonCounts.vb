Imports System.IO

Partial Friend Class frmQuikXL
	Inherits System.Windows.Forms.Form
	
	Sub DrawBody()
		
        On Error GoTo ErrHandler
		
        Dim ExConc As String 'temp variable for concatenation of some text with data when no data in one field

        Dim ExSpec As String 'temp variable to remember organism name for reading counts
        Dim ExcStartRow As Integer 'remember first row data was entered because we need to return and do some work on collum at the end
        Dim ExcEndRow As Integer 'last row data was entered

        Dim R As Short 'index into the species list
        Dim ColorTable() As Integer 'Color of TaxaGroups
        Dim ColorGroups() As String 'Taxa codes to color
        Dim ColorFile As String
        Dim Lines() As String
        Dim ColorIndex As Integer
        Dim ColType As String
        Dim GC As Integer
        Dim GC2() As String
        Dim aLine As Integer


        objSSRange = objSS.Range(objSS.Cells(1, 1), objSS.Cells(1, 1))

        Dim R2 As StreamReader

        R2 = New StreamReader(BugWinDir & "\" & Project)

        If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
            ExRow = 4
        Else
            ExRow = 3
        End If
        ExcStartRow = ExRow
        NumSamp = 0

        Do While R2.Peek <> -1
            ExConc = R2.ReadLine 'grab a row
            If Microsoft.VisualBasic.Left(ExConc, 1) = "@" Then
                'Line containing an ID
                NumSamp = NumSamp + 1
                Do While (Microsoft.VisualBasic.Left(ExConc, 1) <> ".") AndAlso R2.Peek <> -1 ' do this until a decimal reached which means we are at the end of a sample record and go on to the next one
                    ExConc = R2.ReadLine 'grab a row
                    ' Padding keeps Substring and Mid from failing on short or empty lines, so a
                    ' record line without a count yields a blank count.
                    ExConc = ExConc & "           " 'add some spaces for data when not in the file

                    If ExConc.Substring(0, 1) = "=" Or ExConc.Substring(0, 1) = "-" Then

                        ' The taxon name is read from columns 2 to 33 and its count from columns
                        ' 45 to 49; only lines starting with "=" or "-" carry counts.
                        ExSpec = Mid(ExConc, 2, 32)
                        SpecCount = Mid(ExConc, 45, 5)
                        For R = 0 To NumSpec - 1
                            ' Only the first matching species column is filled; names not in the
                            ' species list are dropped without notice.
                            If Trim(SpecList(R)) = Trim(ExSpec) Then
                                'We has a match and are in the correct row on the Specieslist. Now stuff data
                                X.Cells(ExRow, R + FirstSpecCol).Value = Trim(SpecCount)
                                Exit For

                            End If
                        Next

                    End If
                Loop

                If chkUseZeroes.CheckState = System.Windows.Forms.CheckState.Checked Then
                    'Now if we want zeroes entered then find all blank cells and add them
                    For R = 0 To NumSpec - 1
                        ExConc = X.Cells(ExRow, R + FirstSpecCol).value

                        ' A blank cell compares equal to 0, so blank cells get "0" while "?"
                        ' entries are left as they are.
                        If ExConc = "?" Then
                            X.Cells(ExRow, R + FirstSpecCol).Value = "?"
                        Else
                            If X.Cells(ExRow, R + FirstSpecCol).Value = 0 Then
                                X.Cells(ExRow, R + FirstSpecCol).Value = "0"
                            End If
                        End If

                    Next
                End If
                ExRow = ExRow + 1
            End If
        Loop

        R2.Close()

        ' This is the row after the last sample, e.g. start row 3 with 5 samples gives rows 3 to 7
        ' and an end row of 8.
        ExcEndRow = ExcStartRow + NumSamp

        If chkColorGroups.Checked Then 'colored taxagroups

            If Not (File.Exists(BugWinDir & "\Type Colors.txt")) Then
                MsgBox("You must create the color definition file to highlight taxa.")
            Else
                ' Only 101 colour lines fit; more than that raises an error and ends the routine
                ' through the handler.
                ReDim ColorGroups(100)
                ReDim ColorTable(100)


                    Dim file = System.IO.File.OpenText(BugWinDir & "\Type Colors.txt")
                    ColorFile = file.ReadToEnd()
                    file.Close()

                    ' The last piece after the final line break is skipped, and reading stops at
                    ' the first blank line or empty code.
                    Lines = Split(ColorFile.Replace(vbCr, ""), vbLf)
                    ' Loop through each line

                    For I = 0 To UBound(Lines) - 1

                        If Trim(Lines(I)) = "" Then Exit For

                        GC2 = Split(Lines(I), ",")
                        If GC2(0) = "" Then Exit For

                        ColorGroups(I) = GC2(0)
                        ' The second comma field must be a number, or the conversion fails and the
                        ' handler reports it.
                        ColorTable(I) = GC2(1)


                    Next

                    For I = 0 To NumSpec - 1

                    ColorIndex = 2 'color black if nothing in table

                    ' Row 2 holds the taxon type code matched against the colour file.
                    ColType = X.Cells(2, I + FirstSpecCol).Value
                    For aLine = 0 To ColorGroups.Count - 1
                        If UCase(Trim(ColType)) = UCase(Trim(ColorGroups(aLine))) Then
                            ColorIndex = ColorTable(aLine)
                            Exit For
                        End If
                    Next

                    'find top prioritiy group
                    ' Set on each pass, so a column with no data colours only its header cell.
                    Dim Top As Integer = ExcStartRow - 1, FromBottom As Integer = ExcStartRow - 1
                    'find from top
                    For GC = ExcStartRow To ExcEndRow
                        If Trim(X.Cells(GC, I + FirstSpecCol).Value) <> "" Then
                            Top = GC
                            FromBottom = GC
                            Exit For
                        End If
                    Next
                    'find from bottom
                    For GC = Top To ExcEndRow
                        If Trim(X.Cells(GC, I + FirstSpecCol).Value) <> "" Then
                            FromBottom = GC
                        End If
                    Next
                    ' Colour covers only the span from the first to the last non-blank cell in the
                    ' column.
                    objSSRange = objSS.Range(objSS.Cells(Top, FirstSpecCol + I), objSS.Cells(FromBottom, FirstSpecCol + I))
                    objSSRange.interior.ColorIndex = ColorIndex

                    ' The header cell just above the first sample row gets the same colour.
                    X.Cells(ExcStartRow - 1, I + FirstSpecCol).interior.colorindex = ColorIndex
                Next

                End If

            End If

            'Center initial depths
            objSSRange = objSS.Range(objSS.Cells(3, 1), objSS.Cells(ExRow, 1))
            objSSRange.HorizontalAlignment = 2

            'Center data
            objSSRange = objSS.Range(objSS.Cells(1, FirstSpecCol), objSS.Cells(500, FirstSpecCol + NumSpec))
            objSSRange.HorizontalAlignment = 3

        Exit Sub
ErrHandler: 
		' Any runtime error in this routine ends it here with the error number and text.
		If R2 IsNot Nothing Then R2.Close()
		MsgBox(Err.Number & "-" & ErrorToString(Err.Number))
		
	End Sub

End Class
