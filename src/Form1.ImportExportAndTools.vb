' Handles menu and toolbar actions on the main form: it opens the import, export, depth and
' histogram dialogs, copies grid values down a column, opens taxon web pages, switches
' mini-dictionaries and merges split samples in the project file. CombineSplitSamples does most of
' the work. It reads the whole project file into lines and copies the header, up to and including
' the " @@@@" line, into a new file. It then collects the depth of every "@" line, gathers the
' blocks of samples with equal depths, sorts each group, sums the abundances of matching rows and
' writes the result. File paths come from BugWinDir, Project and ProjectPrefix, web lookups use
' CurrentlySelectedBug, and the loaded mini-dictionary is tracked in CurrentMini.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ImportFromDEXSbugsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportFromDEXSbugsToolStripMenuItem.Click
        frmDEX_2_BWD.ShowDialog()
    End Sub

    Private Sub ExportToMSWordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToMSWordToolStripMenuItem.Click
        ' ShowDialog blocks until the export form closes, so the Dispose below runs only after the
        ' export has finished.
        frmExportWord.ShowDialog()
        frmExportWord.Dispose() ' the next export starts with its own Word and document
    End Sub

    Private Sub cboProjects_Click(sender As Object, e As EventArgs) Handles cboProjects.Click

    End Sub

    ''' <summary>
    ''' Each selected cell takes the value of the cell above it, working from the top down, so a
    ''' selected run under an unselected cell fills with that cell's value. For example, with row 0
    ''' holding "A" and rows 1 to 3 selected, all three become "A". Row 0 is never changed because
    ''' the loop starts at 1.
    ''' </summary>
    Private Sub CopyDownCellsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyDownCellsToolStripMenuItem.Click
        Dim col As Integer
        Dim irow As Integer
        If DataGridMastDict.SelectedCells.Count = 0 Then Exit Sub
        ' irow is still 0 here, so only the column of SelectedCells(0) is filled, even when cells
        ' in other columns are selected.
        col = DataGridMastDict.SelectedCells(irow).ColumnIndex
        For irow = 1 To DataGridMastDict.RowCount - 1
            If DataGridMastDict.Rows(irow).Cells(col).Selected = True Then
                DataGridMastDict.Rows(irow).Cells(col).Value = DataGridMastDict.Rows(irow - 1).Cells(col).Value
            End If
        Next
    End Sub

    Sub CombineSplitSamples()
        Dim Str As StreamReader
        Dim strOut As StreamWriter
        Dim st, CompDepth As String
        ' Depths holds up to 1001 depths and DepthBef up to 501 lines per group. Larger inputs
        ' index past the end and are caught below, which shows the message box.
        Dim Depths(1000), DepthBef(500) As String
        Dim NumDepths, NumTaxa As Integer
        Dim irow, iSearchSample As Integer
        Dim TaxonNum As Integer
        Dim AbundInt1, AbundInt2, AbundSum As Integer
        Dim UnderscorePos As Integer
        Dim SumString As String = ""
        Dim nrow, nrowsort As Integer
        Dim NumAbundSamps As Integer
        NumAbundSamps = 0
        ' open StreamWriter to save lines to
        ' open the project .bwd file 
        Str = New StreamReader(BugWinDir & "\" & Project)
        ' The output goes beside the project file under ProjectPrefix plus "_combined.bwd", and a
        ' StreamWriter opened on a path replaces any existing file.
        strOut = New StreamWriter(BugWinDir & "\" & ProjectPrefix & "_combined.bwd")

        irow = 0
        iSearchSample = 0
        TaxonNum = 0
        nrow = 0
        nrowsort = 0
        AbundInt1 = 0
        AbundInt2 = 0
        Try

            'read thru file until, then first sample, copy to StrOut
            'each of samples after - Sort - Combine - remove blank lines
            Dim dataLines() As String
            ' Lines may end with CRLF or, as this program writes them here, with LF.
            dataLines = Split(Str.ReadToEnd.Replace(Chr(13), ""), Chr(10))
            ' NumTaxa is the count of lines, including an empty last entry when the file ends with
            ' a line break.
            NumTaxa = dataLines.Count
            While True

                ' The padding lets Substring(0, 5) work on short or empty lines, and header lines
                ' are written with these trailing spaces.
                st = dataLines(irow) + "                    "
                If st.Substring(0, 5) = " @@@@" Then
                    strOut.WriteLine(st)
                    ' irow is left on the " @@@@" line, so the depth scan below starts from there.
                    Exit While
                End If
                strOut.WriteLine(st)
                irow += 1
            End While
            ' The scan stops before the last entry. Each line starting with "@" adds the text
            ' after the "@" to Depths, so "@1250.5_A" adds "1250.5_A".
            While irow <> NumTaxa - 1
                st = dataLines(irow)
                If Trim(st) <> "" Then
                    If st.Substring(0, 1) = "@" Then
                        CompDepth = Mid(st, 2)
                        Depths(NumDepths) = CompDepth
                        NumDepths += 1
                    End If
                End If
                irow = irow + 1
            End While
            ' now start the math to combine samples
            irow = 0
            For irow = 0 To NumDepths - 1
                Array.Clear(DepthBef, 0, DepthBef.Length - 1)
                For iSearchSample = irow To NumTaxa - 1
                    ' Val reads only the leading number, so "@1250.5_A" and "@1250.5_B" both give
                    ' 1250.5 and count as the same depth.
                    If Val(Depths(irow)) = Val(Mid(dataLines(iSearchSample), 2)) Then
                        Do
                            st = dataLines(iSearchSample)
                            ' Copies every line from the matching "@" line down to "..." into
                            ' DepthBef. The 28 padding spaces keep the later fixed-column
                            ' Substring calls inside the string.
                            DepthBef(nrow) = dataLines(iSearchSample) + "                            "
                            NumAbundSamps += 1
                            If DepthBef(nrow).Substring(0, 4) = "Zone" Then
                                ' Zone lines get the " AAA" prefix and "..." becomes "xxx" so that
                                ' both pass through the sort and merge as markers. Both are
                                ' restored when the group is written.
                                DepthBef(nrow) = " AAA" + Mid(DepthBef(nrow), 5)
                            End If
                            If Trim(dataLines(iSearchSample)) = "..." Then
                                DepthBef(nrow) = "xxx                                 "
                                Exit Do
                            End If
                            iSearchSample = iSearchSample + 1
                            nrow = nrow + 1
                        Loop
                        TaxonNum = TaxonNum + 1
                    End If ' for lines matching depth - find lst of taxa to deal with
                    ' A group is handled once the search reaches the last line index, and merging
                    ' happens only when more than one block matched the depth.
                    If iSearchSample = NumTaxa - 1 Then
                        If TaxonNum > 1 Then
                            ' Also moves the For counter past the next entry of Depths.
                            irow = irow + 1

                            ' add a blank line to end of this array
                            ReDim Preserve DepthBef(NumAbundSamps)
                            NumAbundSamps = DepthBef.Length
                            Array.Sort(DepthBef)
                            ReDim Preserve DepthBef(NumAbundSamps + 2)
                            NumAbundSamps = DepthBef.Length
                            nrowsort = NumAbundSamps
                            ' Moves every entry two places later and adds two slots at the end.
                            ' With 3 entries, for example, the length becomes 6 and entries 0 to 2
                            ' move to 2 to 4. This frees indexes 0 and 1.
                            While nrowsort >= 0
                                If nrowsort = 2 Then
                                    Exit While
                                End If
                                DepthBef(nrowsort - 1) = DepthBef(nrowsort - 3)
                                nrowsort -= 1
                            End While
                            ' Adding four spaces turns Nothing into a string, so Substring(0, 1)
                            ' works. The first "@" line and the line after it are moved into slots
                            ' 0 and 1 so that the sample header leads the block.
                            For nrowsort = 2 To NumAbundSamps - 1
                                DepthBef(nrowsort) += "    "
                                If DepthBef(nrowsort).Substring(0, 1) = "@" Then
                                    DepthBef(0) = DepthBef(nrowsort)
                                    DepthBef(nrowsort) = ""
                                    DepthBef(1) = DepthBef(nrowsort + 1)
                                    DepthBef(nrowsort + 1) = ""
                                    Exit For
                                End If
                            Next
                            For nrowsort = 0 To NumAbundSamps - 1
                                DepthBef(nrowsort) += "                "
                                If DepthBef(nrowsort).Substring(0, 1) = "@" Then
                                    ' Cuts the header at its first underscore, so "@1250.5_A"
                                    ' becomes "@1250.5". A header with no underscore makes InStr
                                    ' return 0, and the Substring call then throws into the Catch.
                                    UnderscorePos = InStr(DepthBef(nrowsort), "_")
                                    DepthBef(nrowsort) = DepthBef(nrowsort).Substring(0, UnderscorePos - 1)
                                    DepthBef(nrowsort + 1) = "                                                     "
                                End If
                                'get Line of abundance for 2nd sample on same sheet used for combining and setting to 0 line - also do comments below and make all equal
                                If DepthBef(nrowsort).Substring(0, 1) = "=" Or DepthBef(nrowsort).Substring(0, 1) = "-" Then
                                    ' An "=" or "-" row whose first 33 characters equal the next
                                    ' row's is taken as the same taxon. The numbers from column 45
                                    ' onward are summed and written right-aligned in five
                                    ' characters, so "   12" and "    7" give "   19". The next
                                    ' row is then blanked.
                                    If DepthBef(nrowsort).Substring(0, 33) = DepthBef(nrowsort + 1).Substring(0, 33) Then
                                        'another set of dashes and foll matches one already there
                                        AbundInt1 = Val(Mid(DepthBef(nrowsort), 45))
                                        AbundInt2 = Val(Mid(DepthBef(nrowsort + 1), 45))
                                        AbundSum = AbundInt1 + AbundInt2
                                        SumString = Convert.ToString(AbundSum)
                                        If SumString.Length = 1 Then SumString = "    " + SumString
                                        If SumString.Length = 2 Then SumString = "   " + SumString
                                        If SumString.Length = 3 Then SumString = "  " + SumString
                                        If SumString.Length = 4 Then SumString = " " + SumString
                                        DepthBef(nrowsort) = DepthBef(nrowsort).Substring(0, 44) + SumString + Mid(DepthBef(nrowsort), 50)
                                        If nrowsort <> NumAbundSamps Then
                                            DepthBef(nrowsort + 1) = "                                              "
                                        End If
                                    End If

                                End If

                                ' Exact duplicates after trimming, such as two equal comment or
                                ' zone lines, are reduced to the first one.
                                If nrowsort < NumAbundSamps - 1 Then
                                    If Trim(DepthBef(nrowsort)) = Trim(DepthBef(nrowsort + 1)) Then DepthBef(nrowsort + 1) = "                                                     "
                                End If
                                'get Total line and sum abundance added earlier 
                                If UCase(DepthBef(nrowsort).Substring(0, 5)) = "TOTAL" Then
                                    AbundInt1 = Val(Mid(DepthBef(nrowsort), 45))
                                    AbundInt2 = Val(Mid(DepthBef(nrowsort + 1), 45))
                                    AbundSum = AbundInt1 + AbundInt2
                                    SumString = Convert.ToString(AbundSum)
                                    If SumString.Length = 1 Then SumString = "    " + SumString
                                    If SumString.Length = 2 Then SumString = "   " + SumString
                                    If SumString.Length = 3 Then SumString = "  " + SumString
                                    If SumString.Length = 4 Then SumString = " " + SumString
                                    DepthBef(nrowsort) = DepthBef(nrowsort).Substring(0, 44) + SumString + Mid(DepthBef(nrowsort), 50)
                                    If nrowsort <> NumAbundSamps Then
                                        DepthBef(nrowsort + 1) = "                                              "
                                    End If

                                End If
                                ' convert xxx to ....
                                If Trim(DepthBef(nrowsort)) = "xxx" Then DepthBef(nrowsort) = "...                                  "
                            Next
                        End If

                        ' This runs for every group that reaches the last line, so a depth with a
                        ' single block is still written, just trimmed, without merging.
                        For nrow = 0 To NumAbundSamps - 1
                            ' This also restores "..." and the zone lines, after the merge above has kept
                            ' one of two equal zone lines.
                            If Trim(DepthBef(nrow)) = "xxx" Then DepthBef(nrow) = "..."
                            ' Mid from 7 skips the " AAA" prefix and the two characters after it,
                            ' so "Zone: X" is stored as " AAA: X" and written back as "Zone: X".
                            If Strings.Left(DepthBef(nrow), 4) = " AAA" Then DepthBef(nrow) = "Zone: " + Mid(DepthBef(nrow), 7)
                            'write DepthBef array and move cursor down one line
                            If Trim(DepthBef(nrow)) <> "" Then strOut.WriteLine(Trim(DepthBef(nrow)))
                        Next
                        ' reset nrow cursor to 0 for next blank array which will get DepthBef added 
                        nrow = 0
                        TaxonNum = 0
                        NumAbundSamps = 0
                        ' A fresh array of 501 entries for the next group. The previous ReDim
                        ' calls may have changed the old array's length.
                        DepthBef = New String(500) {}

                    End If '  end if iSearchSample = NumTaxa -1
                Next
            Next

        Catch ex As Exception
            ' Any failure shows the full exception. The lines already written stay in the output
            ' file, and both files are still closed below.
            MsgBox(ex.ToString)
        End Try
        Str.Close()
        strOut.Close()

    End Sub

    Private Sub AddTVDDepthsToBWDToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles AddTVDDepthsToBWDToolStripMenuItem.Click
        LoadSampleCombo() ' GetMatrix leaves SampleList in another form
        FrmImportTVD.ShowDialog()
        FrmImportTVD.Dispose() ' the next opening starts with an empty depth list
    End Sub



    Private Sub SeeTaxonInNannoTaxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeeTaxonInNannoTaxToolStripMenuItem.Click
        ' Process.Start with an address opens it in the default browser.
        Process.Start("https://www.mikrotax.org/system/search.php")
    End Sub

    Private Sub CenozoicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CenozoicToolStripMenuItem.Click
        If Trim(CurrentlySelectedBug) <> "" Then
            ' The underscore change is stored back into CurrentlySelectedBug, so later code sees
            ' "Genus_species" instead of "Genus species".
            CurrentlySelectedBug = CurrentlySelectedBug.Replace(" ", "_")
            Process.Start("https://www.mikrotax.org/Nannotax3/cenozoic/" & CurrentlySelectedBug)
        End If

    End Sub

    Private Sub MesozoicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MesozoicToolStripMenuItem.Click
        If Trim(CurrentlySelectedBug) <> "" Then
            CurrentlySelectedBug = CurrentlySelectedBug.Replace(" ", "_")
            Process.Start("https://www.mikrotax.org/Nannotax3/mesozoic/" & CurrentlySelectedBug)
        End If

    End Sub

    Private Sub DataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataToolStripMenuItem.Click

    End Sub

    Private Sub cboMiniDicts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMiniDicts.SelectedIndexChanged
        'need to set CurrentMini to indicate the current file so later when added the program knows when to write the file out and to which name
        If Trim(cboMiniDicts.Text) <> CurrentMini Then
            CurrentMini = cboMiniDicts.Text
            LoadMiniDict()
            statlblMiniDic.Text = "Mini Dic: " + CurrentMini
            'gives focus to minidictionary so show taxon left justified on screen
            DataGridMiniDict.Focus()
        End If

    End Sub

    Private Sub toolbutAbundHisto_Click(sender As Object, e As EventArgs) Handles toolbutAbundHisto.Click
        ' Show opens the histogram without waiting for it to close, unlike the other dialogs here,
        ' which use ShowDialog.
        frmAbundHisto.Show()
    End Sub
End Class
