' Builds a printable Excel summary of a well project by driving Excel through late-bound COM and
' filling it from the project text file. The one menu handler first creates a workbook and sets
' column widths, alignment and merged title rows. It then reads the file line by line: header
' lines until a line starting " @@@" are copied as merged cells, and after that each section that
' starts with "@" and ends with a "." line becomes one table row. It uses the class members
' Project, Paleontologist, BugWinDir and Dummy, which are declared outside this file.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO
Imports System.Speech
Imports System.Speech.Synthesis

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "  Project Excel Summaries"

    Private Sub ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem.Click
        ' Any runtime error jumps to Wrong, leaving the Excel window open with the rows written so
        ' far.
        On Error GoTo Wrong
        Dim xlApp, xlSheet, xlRange As Object
        Dim TopDepth As String = ""
        Dim BaseDepth As String = ""
        Dim Sample As String = ""
        Dim Borehole As String = ""
        Dim Age As String = ""
        Dim Zone As String = ""
        Dim MA As String = ""
        Dim [Event] As String = ""
        ' Stays False while header lines are read and becomes True at the " @@@" marker, after
        ' which no header keywords are checked.
        Dim CrossingBELDEVIA As Boolean = False
        Dim PrintDate As String
        Dim DateTime As System.DateTime = Date.Now
        PrintDate = DateTime.ToString("yyyy/MM/dd HH:mm:ss")

        ' Late binding through Object means Excel must be installed, and member names such as
        ' columnwidth are resolved only at run time, so a misspelling fails only when that line
        ' runs.
        xlApp = CreateObject("Excel.Application")
        xlApp.WorkBooks.Add
        xlSheet = xlApp.ActiveWorkbook.ActiveSheet
        xlSheet.pagesetup.PrintGridlines = True           'Displays gridlines
        Dim V As Single = Val(xlApp.Application.Version)  'get version of Excel
        xlApp.Application.Visible = True                  'Turns on Excel and display it
        ' Wrapping is set on a fixed 100 by 100 block, so rows past 100 written further down keep
        ' Excel's defaults except for rows 1-3 set again per section.
        xlRange = xlSheet.Range(xlSheet.Cells(1, 1), xlSheet.Cells(100, 100))
        xlRange.wraptext = True
        xlRange = xlSheet.Range(xlSheet.Cells(1, 1), xlSheet.Cells(1, 1))
        xlRange.columnwidth = 6
        xlRange = xlSheet.Range(xlSheet.Cells(1, 2), xlSheet.Cells(100, 2))
        xlRange.columnwidth = 10
        xlRange.HorizontalAlignment = 3
        xlRange = xlSheet.Range(xlSheet.Cells(1, 3), xlSheet.Cells(100, 3))
        xlRange.columnwidth = 10
        xlRange.HorizontalAlignment = 3
        xlRange = xlSheet.Range(xlSheet.Cells(1, 4), xlSheet.Cells(1, 4))
        xlRange.columnwidth = 75
        xlRange = xlSheet.Range(xlSheet.Cells(1, 5), xlSheet.Cells(1, 5))
        xlRange.columnwidth = 75
        xlRange = xlSheet.Range(xlSheet.Cells(1, 6), xlSheet.Cells(1, 6))
        xlRange.columnwidth = 20
        xlRange = xlSheet.Range(xlSheet.Cells(1, 7), xlSheet.Cells(100, 7))
        xlRange.columnwidth = 10
        xlRange.HorizontalAlignment = 3
        xlRange = xlSheet.Range(xlSheet.Cells(1, 8), xlSheet.Cells(100, 8))
        xlRange.columnwidth = 6
        xlRange.HorizontalAlignment = 3
        xlRange = xlSheet.Range(xlSheet.Cells(1, 9), xlSheet.Cells(100, 9))
        xlRange.columnwidth = 8
        xlRange.HorizontalAlignment = 3
        ' The title in row 1 spans columns 1 to 5, and rows 2 to 8 below are merged over columns 1
        ' to 4 for the metadata lines.
        xlRange = xlSheet.Range(xlSheet.Cells(1, 1), xlSheet.Cells(1, 5))
        xlRange.MergeCells = True
        xlRange.font.bold = True
        xlRange.font.size = 14
        xlRange.HorizontalAlignment = 3
        xlRange = xlSheet.Range(xlSheet.Cells(2, 1), xlSheet.Cells(2, 4))
        xlRange.MergeCells = True
        xlRange = xlSheet.Range(xlSheet.Cells(3, 1), xlSheet.Cells(3, 4))
        xlRange.MergeCells = True
        xlRange = xlSheet.Range(xlSheet.Cells(4, 1), xlSheet.Cells(4, 4))
        xlRange.MergeCells = True
        xlRange = xlSheet.Range(xlSheet.Cells(5, 1), xlSheet.Cells(5, 4))
        xlRange.MergeCells = True
        xlRange = xlSheet.Range(xlSheet.Cells(6, 1), xlSheet.Cells(6, 4))
        xlRange.MergeCells = True
        xlRange = xlSheet.Range(xlSheet.Cells(7, 1), xlSheet.Cells(7, 4))
        xlRange.MergeCells = True
        xlRange = xlSheet.Range(xlSheet.Cells(8, 1), xlSheet.Cells(8, 4))
        xlRange.MergeCells = True
        ' Wellname is Project up to its first dot; for "Well12.prj" InStr gives 7 and Substring(0,
        ' 6) gives "Well12". With no dot N is 0, Substring gets -1 and control goes to Wrong.
        Dim N As Integer = InStr(Project, ".")
        Dim Wellname As String
        Wellname = Project.Substring(0, N - 1)
        xlApp.Cells(1, 1).Value = "Paleo Wellsite Summary - " & Wellname
        xlApp.Cells(3, 1).Value = "Paleontologist: " & Paleontologist
        xlApp.Cells(4, 1).Value = "Date: " & PrintDate
        xlApp.Cells(5, 1).Value = ""
        Dim FR As New IO.StreamReader(BugWinDir & "\" & Project)
        ' Header lines from the file start at row 6, below the paleontologist and date rows.
        Dim Row As Integer = 6
        Do While FR.Peek() <> -1
            Dummy = FR.ReadLine             '1:5=client name, 1:8=Operator, 1:8=prospect, 1:3=Area, 1:5=block, 1:11=well number, 1:3=OCS, 1=@
            ' Padding with spaces keeps the fixed-length Substring tests from throwing on short or
            ' blank lines; 32 spaces cover the longest key, "WELL NUMBER" at 11 characters.
            Dummy = Dummy & "                                "
            If CrossingBELDEVIA = False Then
                If UCase(Dummy.Substring(0, 6)) = "CLIENT" Then
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                If UCase(Dummy.Substring(0, 8)) = "OPERATOR" Then
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                If UCase(Dummy.Substring(0, 8)) = "PROSPECT" Then
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                If UCase(Dummy.Substring(0, 3)) = "API" Then
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                If UCase(Dummy.Substring(0, 4)) = "AREA" Then
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                If UCase(Dummy.Substring(0, 5)) = "BLOCK" Then
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                If UCase(Dummy.Substring(0, 11)) = "WELL NUMBER" Then
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                If UCase(Dummy.Substring(0, 3)) = "OCS" Then
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlApp.Cells(Row, 1).Value = Trim(Dummy)
                    Row = Row + 1
                End If
                ' The marker has a leading space, so the "@" test below does not treat it as a
                ' section. Row moves by 2 to leave a blank row between the red note and the column
                ' headings, and the font colour 255 is red in Excel's colour value.
                If UCase(Dummy.Substring(0, 4)) = " @@@" Then
                    CrossingBELDEVIA = True
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                    xlRange.MergeCells = True
                    xlRange.font.color = 255
                    xlRange.font.size = 8
                    xlRange.HorizontalAlignment = 1
                    xlApp.Cells(Row, 1).Value = "Data in red is new since last report"
                    Row = Row + 2
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 1))
                    xlRange.HorizontalAlignment = 3
                    xlRange.verticalAlignment = 2
                    xlRange.Font.Bold = True
                    xlRange.font.size = 8
                    xlApp.Cells(Row, 1).Value = "Status"
                    xlRange = xlSheet.Range(xlSheet.Cells(Row, 2), xlSheet.Cells(Row, 9))
                    xlRange.HorizontalAlignment = 3
                    xlRange.verticalAlignment = 2
                    xlRange.Font.Bold = True
                    xlApp.Cells(Row, 2).Value = "Top Depth MD(m)"
                    xlApp.Cells(Row, 3).Value = "Base Depth MD(m)"
                    xlApp.Cells(Row, 4).Value = "Main Markers (Nannos)"
                    xlApp.Cells(Row, 5).Value = "Secondary Comment"
                    xlApp.Cells(Row, 6).Value = "Age"
                    xlApp.Cells(Row, 7).Value = "Zone"
                    xlApp.Cells(Row, 8).Value = "Ma"
                    xlApp.Cells(Row, 9).Value = "BELDEVIA Event"
                    Row = Row + 1
                End If
            End If
            ' After the marker, each line starting with "@" opens a section whose depth range
            ' follows the "@".
            If Dummy.Substring(0, 1) = "@" Then
                ' Fields are cleared so that a section missing one of its lines writes an empty
                ' cell instead of the previous section's value.
                Sample = ""
                Zone = ""
                MA = ""
                Age = ""
                Borehole = ""
                [Event] = ""
                ' For "@ 1200 - 1250", Temp is "1200 - 1250", N is 6, TopDepth is "1200 " and
                ' BaseDepth is "1250". Without a dash N is 0 and the Substring call sends control
                ' to Wrong.
                Dim Temp As String = Trim(Mid(Dummy, 2))
                N = InStr(Temp, "-")
                TopDepth = Temp.Substring(0, N - 1)
                BaseDepth = Trim(Mid(Temp, N + 1))
                ' The test first sees the "@" line itself, so at least one more line is read. The
                ' closing "." line is also run through the checks below before the loop ends, and
                ' end of file ends the section without a "." line.
                Do While Dummy.Substring(0, 1) <> "." AndAlso FR.Peek() <> -1
                    Dummy = FR.ReadLine
                    ' The longer padding keeps the 17-character "SECONDARY COMMENT" test from
                    ' throwing on short lines.
                    Dummy = Dummy & "                                          "
                    If Dummy.Substring(0, 1) = "!" Then
                        ' Mid is 1-based, so Mid(Dummy, 2) drops the "!" and keeps the padding,
                        ' which is trimmed on output. If several lines match one key, the last one
                        ' wins.
                        Sample = Mid(Dummy, 2)
                    End If
                    If UCase(Dummy.Substring(0, 17)) = "SECONDARY COMMENT" Then
                        ' Starting at character 19 skips the 17-letter key and the one character
                        ' after it.
                        Borehole = Mid(Dummy, 19)
                    End If
                    If UCase(Dummy.Substring(0, 4)) = "AGE:" Then
                        Age = Mid(Dummy, 5)
                    End If
                    If UCase(Dummy.Substring(0, 5)) = "ZONE:" Then
                        Zone = Mid(Dummy, 6)
                    End If
                    If UCase(Dummy.Substring(0, 3)) = "MA:" Then
                        MA = Mid(Dummy, 4)
                    End If
                    If UCase(Dummy.Substring(0, 6)) = "EVENT:" Then
                        [Event] = Mid(Dummy, 7)
                    End If
                Loop
                'Write out section info
                xlRange = xlSheet.Range(xlSheet.Cells(Row, 1), xlSheet.Cells(Row, 3))
                xlRange.WrapText = True
                xlRange.verticalAlignment = 1
                ' Columns 2 to 9 follow the headings written at the marker: Sample goes under Main
                ' Markers and Borehole under Secondary Comment.
                xlApp.Cells(Row, 2).Value = Trim(TopDepth)
                xlApp.Cells(Row, 3).Value = Trim(BaseDepth)
                xlApp.Cells(Row, 4).Value = Trim(Sample)
                xlApp.Cells(Row, 5).Value = Trim(Borehole)
                xlApp.Cells(Row, 6).Value = Trim(Age)
                xlApp.Cells(Row, 7).Value = Trim(Zone)
                xlApp.Cells(Row, 8).Value = Trim(MA)
                xlApp.Cells(Row, 9).Value = Trim([Event])
                Row = Row + 1

            End If
        Loop
        ' Exit Sub keeps a successful run from falling into the error handler.
        FR.Close()
        Exit Sub
Wrong:
        ' FR is still Nothing if the error came before the reader was opened, such as in the Excel
        ' setup or the Wellname step.
        If FR IsNot Nothing Then FR.Close()
        ' The message joins the error number with its text from ErrorToString, and the partly
        ' filled workbook stays open in Excel.
        MsgBox("Error in Excel Summary." & Err.Number & " - " & ErrorToString(Err.Number))    'Display error number and name
    End Sub

#End Region

End Class
