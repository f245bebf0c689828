' Reorders the sample records of the project file by the number in each "@" header line,
' ascending, or descending when optReverse is checked. The click handler first copies the file to
' a ".BKS" backup. It then reads the header values, sorts them, and writes to samsort.out the
' preamble up to the "@@@" marker line, followed by each sample's block in sorted order. That
' output is copied back over the project file, and LoadSampleCombo rereads it to refill the sample
' list. Any error jumps to ErrHand, which reports the last line read and abandons the sort.
Imports System.IO
Public Class frmSortSamples
	Private Sub btnSortSamples_Click(sender As Object, e As EventArgs) Handles btnSortSamples.Click
            Dim InputLine As String
            Dim Iend As Integer, Jstp As Integer, Flag1 As Integer
            Dim Data2(50000) As String, n2 As Integer, BackFile As String
            Dim Sample2(1000) As Double, position As Integer
            On Error GoTo ErrHand

            InputLine = ""
            ' The backup name keeps the project name up to its first "."; for example "site.dat"
            ' gives position 5 and "site.BKS". A name without a dot makes Substring fail, which
            ' goes to ErrHand.
            position = InStr(Project, ".")
            BackFile = Project.Substring(0, position - 1) & ".BKS"
            lblBackFile.Text = "Data backup file: " & BackFile
            FileCopy(BugWinDir & "\" & Project, BugWinDir & "\" & BackFile)

            Dim SamSort As New IO.StreamWriter(BugWinDir & "\samsort.out")
            Dim Reader As IO.StreamReader
            Reader = New IO.StreamReader(BugWinDir & "\" & Project)
            Iend = 0
            While Reader.Peek <> -1
                InputLine = Reader.ReadLine
                If Trim(InputLine) <> "" Then
                    If InputLine.Substring(0, 1) = "@" Then
                        Jstp = InStr(InputLine, "-")
                        If Jstp <> 0 Then
                            ' The value is the text between "@" and the first "-". For "@12.5-13",
                            ' Jstp is 6, so Mid(…, 2, 4) gives "12.5".
                            Sample2(Iend) = CDbl(Mid(InputLine, 2, Jstp - 2))
                        Else
                            Sample2(Iend) = CDbl(Mid(InputLine, 2))
                        End If
                        Iend = Iend + 1
                    End If
                End If
            End While
            ' Shrinks the array to the headers actually found, so that unused zero slots are not
            ' sorted in with the values.
            ReDim Preserve Sample2(Iend - 1)

            Array.Sort(Sample2)

            If optReverse.Checked = True Then
                Array.Reverse(Sample2)
            End If

            Reader.Close()
            ' The file is reopened so it is read again from its first line.
            Reader = New IO.StreamReader(BugWinDir & "\" & Project)
            While Reader.Peek <> -1
                InputLine = Reader.ReadLine
                If Trim(InputLine) <> "" Then
                    SamSort.WriteLine(InputLine)

                    ' The marker is "@@@" at characters 2 to 4. Lines before it, including the
                    ' marker line, are copied unchanged, with blank lines dropped.
                    If Mid(InputLine, 2, 3) = "@@@" Then
                        Exit While
                    End If
                End If
            End While

            'DATA FOR EACH SAMPLE
            n2 = 0
            ' Every line after the marker, blank ones included, is buffered so that sample blocks
            ' can be looked up repeatedly by position.
            While Reader.Peek <> -1
                InputLine = Reader.ReadLine
                Data2(n2) = InputLine
                n2 = n2 + 1
            End While
            Reader.Close()

            ' Scans the whole buffer once per sorted value, so output order follows Sample2 rather
            ' than the file.
            For i = 0 To Iend - 1
                For Flag1 = 0 To n2 - 1
                    InputLine = Data2(Flag1)
                    If Trim(InputLine) <> "" Then
                        ' For each sorted value, the first record with that value not yet written
                        ' is written, then the search stops; its header is blanked, so records that
                        ' share a value, such as "@12.5-13" and "@12.5-14", are each written once.
                        If InputLine.Substring(0, 1) = "@" And Val(Mid(InputLine, 2)) = Val(Sample2(i)) Then
                            SamSort.WriteLine(InputLine)
                            Data2(Flag1) = ""

                            ' Copies the sample's lines up to and including the first one starting
                            ' with ".", or to the end of the file. The added spaces keep Substring
                            ' valid on empty lines; they are not written.
                            Do
                                Flag1 = Flag1 + 1

                                InputLine = Data2(Flag1) & "   "

                                If Trim(InputLine) <> "" Then
                                    SamSort.WriteLine(Data2(Flag1))
                                End If
                            Loop Until InputLine.Substring(0, 1) = "." OrElse Flag1 = n2 - 1
                            Exit For
                        End If
                    End If
                Next
            Next

            SamSort.Close()

            ' Overwrites the project file with the sorted copy; the original remains in the
            ' backup.
            FileCopy(BugWinDir & "\samsort.out", BugWinDir & "\" & Project)
            LoadSampleCombo()
            Beep()
            Exit Sub
ErrHand:
            ' InputLine holds the last line read, which shows the record where sorting stopped.
            MsgBox("Error Sorting Samples at " & InputLine & "  " & Err.Number & " - " & ErrorToString(Err.Number) & " Sorting procedure terminated.")
            Exit Sub
    End Sub
    Sub LoadSampleCombo()
            Dim SampleTag As String, InputLine As String
            Dim DataLoader As New System.IO.StreamReader(BugWinDir & "\" & Project)

            'LOAD SAMPLE LIST FROM FILE
            cmbSampleList.Items.Clear()

            Try
                While DataLoader.Peek <> -1
                    InputLine = DataLoader.ReadLine

                    If Trim(InputLine) <> "" Then
                        If InputLine.Substring(0, 1) = "@" Then
                            ' The list entry is at most 15 characters following "@", trimmed.
                            SampleTag = Mid(InputLine, 2, 15)

                            cmbSampleList.Items.Add(Trim(SampleTag))

                        End If

                    End If
                End While
            Catch eEx As Exception
                MsgBox(eEx.ToString)
            End Try
            DataLoader.Close()
    End Sub

  Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
    lblBackFile.Text = "Data backup file: "
    Me.Close()
  End Sub
End Class
