' Sets up and fills the mini dictionary grid, where each even column holds taxon names and the odd
' column to its right holds that taxon's count or abundance symbol. CreateMiniDicGrid applies
' default sizes and fonts from the shared form fields. LoadMiniDict reads the current mini
' dictionary file and looks each name up in the master dictionary grid and in Fossil at the same
' row index, so the two must stay in step. It then calls ResetColRowDimensions, because the column
' count may have changed. The remaining helpers rebuild the abundance items of the context menu
' from TaxRelAbund and lower a count by one.
Imports System.IO
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub CreateMiniDicGrid()
        On Error GoTo PROC_ERR
MiniDicColStart:
        ' Values at or below the threshold are treated as unset and replaced with a default, so
        ' the grid never gets zero-size rows or columns.
        If CurrentTaxonColWidth <= 10 Then
            CurrentTaxonColWidth = 150
        End If
        ' MiniDictColWidth is copied only after the default is applied, so it never receives the
        ' unset value.
        MiniDictColWidth = CurrentTaxonColWidth
        If NumGridCols < 2 Then
            NumGridCols = 10
        End If
        ' Columns come in name/count pairs, so a count of 10 gives five pairs.
        DataGridMiniDict.ColumnCount = NumGridCols
MiniDicRowStart:
        If NumGridRows <= 5 Then
            NumGridRows = 15
        End If
        DataGridMiniDict.RowCount = NumGridRows
MinDictRowHeight: ' Adjust the height of the combo cells to display extra letters
        If CurrentRowHeight <= 5 Then
            CurrentRowHeight = 20
        End If
        Dim i As Integer, j As Integer
        For i = 0 To NumGridRows - 1
            DataGridMiniDict.Rows(i).Height = CurrentRowHeight
        Next i

MiniDictButtonColWidth:
        ' Odd columns hold counts, so with 10 columns this sizes columns 1, 3, 5, 7 and 9 and
        ' gives them a fixed 10-point font.
        For j = 1 To DataGridMiniDict.ColumnCount - 1 Step 2
            DataGridMiniDict.Columns(j).Width = CurrentCountColWidth
            DataGridMiniDict.Columns(j).DefaultCellStyle.Font = New Font("Arial", 10, FontStyle.Regular)
        Next j

MiniDictTaxonColWidth:
        If CurrentTaxonColWidth <= 5 Then
            CurrentTaxonColWidth = 100
        End If
        For j = 0 To DataGridMiniDict.ColumnCount - 1 Step 2
            DataGridMiniDict.Columns(j).Width = CurrentTaxonColWidth
        Next j
        If MiniDictFontSize <= 5 Then
            MiniDictFontSize = 10
        End If
SetMiniDictFont:
        ' The bold setting is read from the settings form's checkbox each time the grid is
        ' created.
        If frmGridSettings.chkBold.Checked Then
            DataGridMiniDict.DefaultCellStyle.Font = New Font("Arial", MiniDictFontSize, FontStyle.Bold)
        Else
            DataGridMiniDict.DefaultCellStyle.Font = New Font("Arial", MiniDictFontSize, FontStyle.Regular)
        End If
        Exit Sub
' Any failure above stops the setup partway, so the grid may keep only some of the new settings.
PROC_ERR:
        MsgBox("Error creating Mini Dic Grid. " & Err.Number & " - " & Err.Description)
    End Sub

    Public Sub ClearMiniDictCells()
        On Error GoTo PROC_ERR
        Dim i As Integer, j As Integer
        For i = 0 To DataGridMiniDict.RowCount - 1
            For j = 0 To DataGridMiniDict.ColumnCount - 1
                DataGridMiniDict.Rows(i).Cells(j).Value = ""
                DataGridMiniDict.Rows(i).Cells(j).Style.BackColor = Color.White
                DataGridMiniDict.Rows(i).Cells(j).Style.ForeColor = Color.Black
            Next j
        Next i
        Exit Sub
PROC_ERR:
        MsgBox("Error clearing Mini Dic grid. " & Err.Number & " - " & Err.Description)
    End Sub
    ' get the data from the Mini Dict and look up relevant data from the Master Dict
    Public Sub LoadMiniDict()
        ' This is the row within the current name column; it starts at 0 and moves forward only
        ' when a name is placed.
        Dim MiniDictIndex As Integer
        Try
            If Not File.Exists(BugWinDir & "\" & CurrentMini) Then
                MsgBox("Current Mini Dict does ot exist. Select and existing one or create a new one.")
                Exit Sub
            End If

            Dim sr As New StreamReader(BugWinDir & "\" & CurrentMini)
            ' Surviving names are written to a temp file, which replaces the mini dictionary file
            ' only when a name was removed.
            Dim sw As New StreamWriter(BugWinDir & "\MiniDicTemp.txt")
            Dim MasterDictIndex As Integer = 0
            Dim DicLine As String
            Dim j As Integer
            Dim RefIndex As Integer
            Dim SymbolColor As Color
            ' This holds the trimmed non-blank lines in read order, with indexes 0 to 800.
            Dim TempList(800) As String
            Dim NeedsUpdate As Boolean = False
            j = 0 ' index to MiniDict
            ClearMiniDictCells()
            ' read each line of the mini dic
            Do While sr.Peek <> -1
                DicLine = sr.ReadLine()
                ' Blank lines are neither shown nor written to the temp file, and they do not use
                ' up a row.
                If Trim(DicLine) = "" Then GoTo TaxonLoopSkip ' make sure we have a value?
                TempList(MasterDictIndex) = Trim(DicLine)
                MasterDictIndex = MasterDictIndex + 1
                ' When the row index reaches RowCount, the name wraps to row 0 of the next pair.
                ' For example, with 15 rows the 16th name lands in row 0 of column 2.
                If MiniDictIndex = DataGridMiniDict.RowCount Then ' if we hit the bottom of the mini dic
                    MiniDictIndex = 0 ' start a new column of the mini dic
                    j = j + 2 ' move over 2 columns in the mini dic
                    ' The grid grows by one pair only when j runs past the existing columns, but
                    ' NumGridCols is increased on every wrap.
                    If j = DataGridMiniDict.ColumnCount Then ' if we reach the end of the mini dic columns add 2
                        DataGridMiniDict.ColumnCount = DataGridMiniDict.ColumnCount + 2
                    End If
                    NumGridCols = NumGridCols + 2
                End If
                ' look up info from the master dic for the current narme in the MiniDict
                For RefIndex = 0 To DataGridMastDict.RowCount - 1
                    If Trim(DicLine) = Trim(DataGridMastDict.Rows(RefIndex).Cells(0).Value) Then
                        ' Master column 0 holds the full name and column 1 the abbreviation; the
                        ' display mode decides which one is shown.
                        If Full_Abbrev_Mode = "FULLNAME" Then
                            DataGridMiniDict.Rows(MiniDictIndex).Cells(j).Value = Trim(DataGridMastDict.Rows(RefIndex).Cells(0).Value)
                        Else
                            DataGridMiniDict.Rows(MiniDictIndex).Cells(j).Value = Trim(DataGridMastDict.Rows(RefIndex).Cells(1).Value)
                        End If
                        ' Master columns 3 and 4 hold colour names, which Color.FromName turns
                        ' into the cell's back and text colours.
                        BugBackColor = DataGridMastDict.Rows(RefIndex).Cells(3).Value
                        SymbolColor = Color.FromName(BugBackColor)
                        DataGridMiniDict.Rows(MiniDictIndex).Cells(j).Style.BackColor = SymbolColor
                        BugTextColor = DataGridMastDict.Rows(RefIndex).Cells(4).Value
                        SymbolColor = Color.FromName(BugTextColor)
                        DataGridMiniDict.Rows(MiniDictIndex).Cells(j).Style.ForeColor = SymbolColor
                        ' load mini dictionary quantity from the master dictionary
                        If Fossil(RefIndex).BugCount > 0 Then  ' if Count in master dic mode is nums then load nums else load symbols
                            If CountDisplayMode = "NUMS" Then
                                DataGridMiniDict.Rows(MiniDictIndex).Cells(j + 1).Value = Str(Fossil(RefIndex).BugCount) ' load counts
                            Else ' need to be identified using symbols
                                Dim TaxIndex As Integer
                                For TaxIndex = 0 To 9  'need to load symbols
                                    ' The first of the ten TaxLo..TaxHi ranges that contains the
                                    ' count supplies the symbol and the relative abundance. For
                                    ' example, with range 0 set to 1–5, a count of 3 shows
                                    ' TaxAbundSymb(0).
                                    If Fossil(RefIndex).BugCount >= TaxLo(TaxIndex) And Fossil(RefIndex).BugCount <= TaxHi(TaxIndex) Then 'need to load associated symbol and relative abundance value
                                        Fossil(RefIndex).BugRelAbund = TaxRelAbund(TaxIndex)
                                        DataGridMiniDict.Rows(MiniDictIndex).Cells(j + 1).Value = TaxAbundSymb(TaxIndex)
                                        Exit For
                                    End If
                                Next TaxIndex
                                ' If no range matched, the loop ends with TaxIndex at 10, and the
                                ' warning depends on the entry at that index being blank.
                                If TaxIndex = 10 And Trim(TaxAbundSymb(TaxIndex)) = "" Then
                                    MsgBox("Warning:  BugWin attempted to load a taxon count/symbol that is not defined in your settings for Abundances.  " &
                                       "Go to Setup and make sure that you abundance ranges include the count that BugWin attempted to load.  " &
                                       Fossil(RefIndex).SpecName & " - " & Fossil(RefIndex).BugCount)
                                End If
                            End If
                        End If
                        ' Check for Needs Count (? in the Mini Dict) and Needs ID (+ in the Mini Dict)
                        If Fossil(RefIndex).BugCount = -1 Then
                            DataGridMiniDict.Rows(MiniDictIndex).Cells(j + 1).Value = "?"
                        Else
                            If Fossil(RefIndex).BugCount = -2 Then
                                DataGridMiniDict.Rows(MiniDictIndex).Cells(j + 1).Value = "+"
                            End If
                        End If
                        ' Leaving the loop on a match means the not-found branch below never runs
                        ' for a name that was found.
                        Exit For
                    End If
                    ' if name from mini dic is not in the master dic then prompt to add it to the master dic 
                    If RefIndex = DataGridMastDict.RowCount - 1 Then
                        ' Skip mode jumps straight to EndAddName, which leaves the read loop.
                        ' Names not yet read stay unloaded, and the temp file is closed without
                        ' the write loop running.
                        If MasterDictSkipMode = True Then
                            GoTo EndAddName
                        End If
                        frmAddToMaster.txtAddToMaster.Text = DicLine
                        ' The suggested abbreviation is the first 3 characters plus 4 characters
                        ' after the first space, so "Abcdef ghijkl" gives "Abc ghij". If the line
                        ' has no space, InStr returns 0 and Mid starts at the first character.
                        Genus = DicLine.Substring(0, 3)
                        Species = Mid(DicLine, InStr(DicLine, " ") + 1, 4)
                        frmAddToMaster.txtAddAbbrev.Text = Genus & " " & Species
                        ' These flags are cleared before the dialog opens, and the dialog's code
                        ' decides which one is set.
                        SkipAddTaxon = False
                        RemoveTaxon = False
                        frmAddToMaster.ShowDialog()
                        ' A removed name is blanked in TempList so it is not written back. The
                        ' jump skips the row increment, so the next name reuses this row.
                        If RemoveTaxon Then
                            TempList(MasterDictIndex - 1) = ""
                            NeedsUpdate = True
                            GoTo TaxonLoopSkip
                        End If
                        If SkipAddTaxon Then
                            GoTo TaxonLoopSkip
                        End If
                        DataGridMiniDict.Rows(MiniDictIndex).Cells(j).Value = frmAddToMaster.txtAddAbbrev.Text
                    End If
                Next RefIndex
                ' Only names that reach this point take up a row.
                MiniDictIndex = MiniDictIndex + 1
TaxonLoopSkip:
            Loop
            For RefIndex = 0 To MasterDictIndex - 1
                If Trim(TempList(RefIndex)) <> "" Then
                    sw.WriteLine(TempList(RefIndex))
                End If
            Next RefIndex
EndAddName:
            ' This is also where skip mode arrives, so the writer is closed on both paths.
            sw.Close()
            ' Skip mode lasts for one load only, so the next load prompts again for unknown names.
            MasterDictSkipMode = False

LoadCodeColumns:
ResetColRowDimensions:
            ' The grid is trimmed to the last pair that was used; if names ended in columns 4 and
            ' 5, j is 4 and the grid keeps 6 columns.
            DataGridMiniDict.ColumnCount = j + 2
            NumGridCols = DataGridMiniDict.ColumnCount
            ' The reader is closed before File.Copy, because the copy overwrites the same file the
            ' reader had open.
            sr.Close()
            ResetColRowDimensions()
            If NeedsUpdate Then File.Copy(BugWinDir & "\MiniDicTemp.txt", BugWinDir & "\" & CurrentMini, True)
        Catch ex As Exception
            MsgBox("Loading Mini dictionary. " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This removes the ten reusable abundance items so that AddMiniDictContextMenuItems can add
    ''' them again without duplicates.
    ''' </summary>
    Public Sub RemoveAbundContextMenuItems()
        ContextMenuMiniDict.Items.Remove(Item1)
        ContextMenuMiniDict.Items.Remove(Item2)
        ContextMenuMiniDict.Items.Remove(Item3)
        ContextMenuMiniDict.Items.Remove(Item4)
        ContextMenuMiniDict.Items.Remove(Item5)
        ContextMenuMiniDict.Items.Remove(Item6)
        ContextMenuMiniDict.Items.Remove(Item7)
        ContextMenuMiniDict.Items.Remove(Item8)
        ContextMenuMiniDict.Items.Remove(Item9)
        ContextMenuMiniDict.Items.Remove(Item10)
    End Sub

    Public Sub AddMiniDictContextMenuItems()
        ' A separator goes in first, followed by one item for each relative abundance defined in
        ' order.
        ContextMenuMiniDict.Items.Add("-")
        Dim i As Integer
        For i = 0 To 9
            ' The first blank entry ends the list, so entries after a gap are never added.
            If TaxRelAbund(i) = "" Then Exit For
            Select Case i
                Case 0
                    Item1.Text = Trim(TaxRelAbund(i))
                    ' Each item's name carries its abundance index, AbundEst0 to AbundEst9, so a
                    ' handler can tell which level was picked.
                    Item1.Name = "AbundEst0"
                    ContextMenuMiniDict.Items.Add(Item1)
                Case 1
                    Item2.Text = Trim(TaxRelAbund(i))
                    Item2.Name = "AbundEst1"
                    ContextMenuMiniDict.Items.Add(Item2)
                Case 2
                    Item3.Text = Trim(TaxRelAbund(i))
                    Item3.Name = "AbundEst2"
                    ContextMenuMiniDict.Items.Add(Item3)
                Case 3
                    Item4.Text = Trim(TaxRelAbund(i))
                    Item4.Name = "AbundEst3"
                    ContextMenuMiniDict.Items.Add(Item4)
                Case 4
                    Item5.Text = Trim(TaxRelAbund(i))
                    Item5.Name = "AbundEst4"
                    ContextMenuMiniDict.Items.Add(Item5)
                Case 5
                    Item6.Text = Trim(TaxRelAbund(i))
                    Item6.Name = "AbundEst5"
                    ContextMenuMiniDict.Items.Add(Item6)
                Case 6
                    Item7.Text = Trim(TaxRelAbund(i))
                    Item7.Name = "AbundEst6"
                    ContextMenuMiniDict.Items.Add(Item7)
                Case 7
                    Item8.Text = Trim(TaxRelAbund(i))
                    Item8.Name = "AbundEst7"
                    ContextMenuMiniDict.Items.Add(Item8)
                Case 8
                    Item9.Text = Trim(TaxRelAbund(i))
                    Item9.Name = "AbundEst8"
                    ContextMenuMiniDict.Items.Add(Item9)
                Case 9
                    Item10.Text = Trim(TaxRelAbund(i))
                    Item10.Name = "AbundEst9"
                    ContextMenuMiniDict.Items.Add(Item10)
            End Select
        Next i

    End Sub

    ''' <summary>
    ''' This lowers the count beside the selected taxon by one, stops at zero, and saves the result
    ''' to Fossil, the sample grid and the backup.
    ''' </summary>
    Private Sub contextMinus1_Click(sender As Object, e As EventArgs)
        If SampleID = "" Then Exit Sub
        If Val(DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value) > 0 Then
            DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = Val(DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value) - 1
        End If
        Fossil(CurrentBugIndex).BugCount = Val(DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value)
        UpdateDataGridCurrentSamp()
        BackUpSample()
        lblCurrentBugCount.Text = Fossil(CurrentBugIndex).BugCount
    End Sub

    ''' <summary>
    ''' This reapplies row heights and the alternating column widths without resetting defaults or
    ''' fonts. It is needed after LoadMiniDict changes ColumnCount, because columns added then do
    ''' not have the configured widths.
    ''' </summary>
    Public Sub ResetColRowDimensions()
        On Error GoTo PROC_ERR
        DataGridMiniDict.RowCount = NumGridRows
        ' Adjust the height of the combo cells to display extra letters
        Dim i As Integer, j As Integer
        For i = 0 To NumGridRows - 1
            DataGridMiniDict.Rows(i).Height = CurrentRowHeight
        Next i
        For j = 1 To DataGridMiniDict.ColumnCount - 1 Step 2
            DataGridMiniDict.Columns(j).Width = CurrentCountColWidth
        Next j
        For j = 0 To DataGridMiniDict.ColumnCount - 1 Step 2
            DataGridMiniDict.Columns(j).Width = CurrentTaxonColWidth
        Next j
        Exit Sub
PROC_ERR:
        MsgBox("Error resetting row or column dimensions. " & Err.Number & " - " & Err.Description)
    End Sub

End Class
