' Handles the main form's master-dictionary menu actions, the per-sample backup file, the session
' timer and the mini-dictionary color choices. Row edits in DataGridMastDict lead to
' ApplyMastDictChanges, which saves the dictionary and then copies counts and relative abundances
' from DataGridCurrentSamp into the Fossil array by matching names, using the grid row index as
' the Fossil index. BackUpSample reads that Fossil array together with the form's sample fields
' and writes one text file per sample into a folder named after the project. Color menu items set
' the shared SelectedColor and SelectedColorText and call ChangeGridBkgColor or
' ChangeGridTextColor, which mark both grids and then save through ApplyMastDictChanges. Timer1
' advances the MinuteCount and SecondCount that BackUpSample can stamp into the file.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Drawing
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Removes the selected master row and saves at once, so a deletion takes effect without the
    ''' Apply menu. If the removal fails, for example when there is no current row, the handler only
    ''' shows the error number and text.
    ''' </summary>
    Private Sub DeleteCurrentRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCurrentRowToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        DataGridMastDict.Rows.Remove(DataGridMastDict.CurrentRow)
        ApplyMastDictChanges()
        Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " - " & Err.Description)
    End Sub

    Private Sub InsertRowAboveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowAboveToolStripMenuItem.Click
        ' Resizes the grid to NumInMast + 2 rows before inserting, so it always has room beyond
        ' the counted entries; for example, with NumInMast = 120 the grid is set to 122 rows and
        ' then grows to 123.
        DataGridMastDict.RowCount = NumInMast + 2
        CurrentMasterDictRow = DataGridMastDict.CurrentRow.Index
        DataGridMastDict.Rows.Insert(CurrentMasterDictRow, 1)
        NumInMast += 1
        ' Nothing is saved here; the flag marks the edit as pending until Apply or another save
        ' runs.
        MasterDictHasChanged = True
    End Sub

    Private Sub InsertRowBelowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowBelowToolStripMenuItem.Click
        DataGridMastDict.RowCount = NumInMast + 2
        CurrentMasterDictRow = DataGridMastDict.CurrentRow.Index
        ' Inserting at the current index + 1 places the blank row directly under the selection,
        ' whereas the handler above inserts at the current index.
        DataGridMastDict.Rows.Insert(CurrentMasterDictRow + 1, 1)
        NumInMast += 1
        MasterDictHasChanged = True
    End Sub

    Private Sub mnuMastDictApplyChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMastDictApplyChanges.Click
        ApplyMastDictChanges()
        ' The flag is cleared only after the save and the copy from the sample grid have run.
        MasterDictHasChanged = False
    End Sub
    ''' <summary>
    ''' Writes the master dictionary to disk, then pushes the current sample grid's counts into
    ''' Fossil. The outer loop walks the sample rows and the inner loop walks the master rows.
    ''' Sample column 1 is compared with master column 0, and there is no Exit For, so every master
    ''' row with that name is updated. Row J of the grid is written into Fossil(J), which relies on
    ''' the grid rows being in the same order as the Fossil array.
    ''' </summary>
    Sub ApplyMastDictChanges()
        ' SaveMasterDict runs before On Error is set, so any error it raises goes to the caller's
        ' handler, not to ErrHandle below.
        SaveMasterDict() 'save changes in the master dictionary to the hard drive
        On Error GoTo ErrHandle
        Dim I, J As Integer
        Me.Cursor = Cursors.WaitCursor
        ' With no sample loaded, only the save happens and Fossil is left unchanged.
        If Trim(SampleID) <> "" Then
            For I = 0 To DataGridCurrentSamp.RowCount - 1
                For J = 0 To DataGridMastDict.RowCount - 1
                    If Trim(DataGridMastDict.Rows(J).Cells(0).Value) = Trim(DataGridCurrentSamp.Rows(I).Cells(1).Value) Then
                        ' Val turns a non-numeric or empty count cell into 0, and BackUpSample
                        ' writes no species line for a count of 0.
                        Fossil(J).BugCount = Val(DataGridCurrentSamp.Rows(I).Cells(0).Value)
                        Fossil(J).BugRelAbund = Trim(DataGridCurrentSamp.Rows(I).Cells(2).Value)
                    End If
                Next
            Next
        End If
        Me.Cursor = Cursors.Default
        Exit Sub
ErrHandle:
        ' The cursor is reset on the error path as well, so a failure does not leave the wait
        ' cursor showing.
        Me.Cursor = Cursors.Default
        MsgBox(Err.Number & " - " & Err.Description)
    End Sub


    Private Sub mnuMasterDictViewEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMasterDictViewEdit.Click
        ' The path is wrapped in quotes so that a folder or file name containing spaces reaches
        ' the editor as a single argument.
        Process.Start("notepad.exe", """" & BugWinDir & "\" & MasterDict & """")
    End Sub

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        RunSetup()
    End Sub

    Private Sub mnuSaveProjectAs_Click(sender As Object, e As EventArgs) Handles mnuSaveProjectAs.Click
        On Error GoTo ErrorHandler
        ' The file name is cleared first so that a name left from an earlier dialog does not carry
        ' over, and then it is preset to the current project name.
        SaveFileDialog1.FileName = Nothing
        SaveFileDialog1.InitialDirectory = BugWinDir & "\"
        SaveFileDialog1.FileName = Project
        SaveFileDialog1.Filter = "BugWin Data File (*.bwd)|*.bwd"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The copy is taken from the C:\BugWin folder. An existing file at the chosen
            ' destination is overwritten; the project itself is left as it is.
            If Path.GetFullPath(SaveFileDialog1.FileName) <> Path.GetFullPath(BugWinDir & "\" & Project) Then My.Computer.FileSystem.CopyFile(BugWinDir & "\" & Project, SaveFileDialog1.FileName, True)
        End If
        Exit Sub
ErrorHandler:
        ' FileClose closes any files still open through the VB file-number functions before the
        ' message is shown.
        FileClose()
        MsgBox(Err.Number & " - " & Err.Description)
    End Sub


    Private Sub mnuLoadDataIntoExcel_Click(sender As Object, e As EventArgs) Handles mnuLoadDataIntoExcel.Click
        ' CreateCSV reads CSVviewInExcel, so the flag must be set before the call; the
        ' comma-delimited menu item below sets it to False instead.
        CSVviewInExcel = True
        CreateCSV()
    End Sub

    Private Sub QuickExcelDataLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickExcelDataLoadToolStripMenuItem.Click
        frmQuikXL.ShowDialog()
    End Sub

    Private Sub mnuAutoExpand_Click(sender As Object, e As EventArgs) Handles mnuAutoExpand.Click
        ' AutoExpand simply copies the menu item's checked state after each click.
        If mnuAutoExpand.Checked = True Then
            AutoExpand = True
        Else
            AutoExpand = False
        End If
    End Sub


    Private Sub SortMasterDictionaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SortMasterDictionaryToolStripMenuItem.Click
        ' Sorts the grid rows by column 0 in ascending order. Only the grid is reordered here; the
        ' Fossil array is not touched.
        DataGridMastDict.Sort(DataGridMastDict.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub CreateCommaDelimitedFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateCommaDelimitedFileToolStripMenuItem.Click
        CSVviewInExcel = False
        CreateCSV()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim AboutBox1 As New frmAboutBox1()
        AboutBox1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Writes the loaded sample to BugWinDir\&lt;project name without
    ''' extension&gt;\&lt;SampleID&gt;.sam, creating the folder if needed and replacing any earlier
    ''' file for that sample. The lines follow a fixed order with marker prefixes: "@" for the
    ''' sample, "!" for the biostrat text, the species lines, "$" for lithology, "*" for footnotes,
    ''' and a closing "...".
    ''' </summary>
    Sub BackUpSample()
        On Error GoTo ErrHandle
        ' With no sample ID the file would have no name, so nothing is written.
        If SampleID = "" Then Exit Sub
        Dim X As Integer
        Dim Line As String
        Dim SpeciesLine As String
        Dim SW As StreamWriter
        X = InStr(Project, ".")
        ' The text up to the first "." becomes the folder name; for example, "Well12.bwd" gives X
        ' = 7 and the prefix "Well12". A project name with no "." gives X = 0, and the Substring
        ' call then fails into ErrHandle.
        ProjectPrefix = Project.Substring(0, X - 1) 'trim off the "bwd" extension
        BackupPath = BugWinDir & "\" & ProjectPrefix & "\"
        Dim directoryInfo As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(BackupPath)
        ' StreamWriter opened this way overwrites an existing file rather than appending to it.
        SW = New StreamWriter(BackupPath & "\" & SampleID & ".sam")
        ' As in the project file, BELDEZO samples get labelled header lines after the line with "@"
        ' and the sample ID.
        If ClientType = "BELDEZO" Then
            SW.WriteLine("@" & SampleID)
            SW.WriteLine("BELDEZO Sample ID: " & BELDEZO_Sample_ID)
            If Trim(BELDEZO_Top_cm) <> "" Then SW.WriteLine("BELDEZO Top [cm]: " & Trim(BELDEZO_Top_cm))
            If Trim(BELDEZO_Bottom_cm) <> "" Then SW.WriteLine("BELDEZO Bottom [cm]: " & Trim(BELDEZO_Bottom_cm))
            If Trim(BELDEZO_Top_Depth_m) <> "" Then SW.WriteLine("BELDEZO Top Depth [m]: " & Trim(BELDEZO_Top_Depth_m))
            If Trim(BELDEZO_Bottom_Depth_m) <> "" Then SW.WriteLine("BELDEZO Bottom Depth [m]: " & Trim(BELDEZO_Bottom_Depth_m))
            If Trim(BELDEZO_Zone_Name) <> "" Then SW.WriteLine("BELDEZO Zone name: " & Trim(BELDEZO_Zone_Name))
            If Trim(BELDEZO_Zone_Name_Short) <> "" Then SW.WriteLine("BELDEZO Zone name (short): " & Trim(BELDEZO_Zone_Name_Short))
            If Trim(BELDEZO_Datum_Name) <> "" Then SW.WriteLine("BELDEZO Datum name: " & Trim(BELDEZO_Datum_Name))
            If Trim(BELDEZO_Genus_Species_Lower) <> "" Then SW.WriteLine("BELDEZO Genus Species Lower: " & Trim(BELDEZO_Genus_Species_Lower))
            If Trim(BELDEZO_Genus_Species_Upper) <> "" Then SW.WriteLine("BELDEZO Genus Species Upper: " & Trim(BELDEZO_Genus_Species_Upper))

            If Trim(BELDEZO_BiostratComments) <> "" Then SW.WriteLine("BELDEZO Biostrat Comment: " & Trim(BELDEZO_BiostratComments))
        Else
            SW.WriteLine("@" & SampleID)
        End If
        ' Each header line is written only when its value is not blank, so empty fields leave no
        ' line in the file.
        If Trim(CoreID) <> "" Then SW.WriteLine("Core: " & CoreID)
        If Trim(SectionID) <> "" Then SW.WriteLine("Section: " & SectionID)

        If Trim(Interval1) <> "" Then SW.WriteLine("Interval 1: " & Interval1)

        If Trim(Interval2) <> "" Then SW.WriteLine("Interval 2: " & Interval2)

        If Trim(txtBiostrat.Text) <> "" Then SW.WriteLine("! " & txtBiostrat.Text)

        If Trim(txtSecondaryComment.Text) <> "" Then SW.WriteLine("Secondary Comment: " & txtSecondaryComment.Text)

        If frmSetup.chkIncludePaleontInData.Checked Then SW.WriteLine("Paleontologist: " & Paleontologist)


        If Trim(SampType) <> "" Then SW.WriteLine("Sample Type: " & SampType)

        If Trim(SampSize) <> "" Then SW.WriteLine("Sample Size: " & SampSize)

        If Trim(cboSamplePres.Text) <> "" Then SW.WriteLine("Sample Preservation: " & Trim(cboSamplePres.Text))

        If Trim(ScaleFactor) <> "" Then SW.WriteLine("Scale Factor: " & Trim(ScaleFactor))

        If Trim(CurrentBathNum) <> "" Then SW.WriteLine("Bathymetry: " & CurrentBathNum & " - " & CurrentBathDescription)


        ' ImpFirstOcc and SignifReocc are each read at indexes 0 through 19, which is 20 slots;
        ' blank slots are skipped.
        X = 0
        Do
            If Trim(ImpFirstOcc(X)) <> "" Then SW.WriteLine("Important First Occurrence: " & ImpFirstOcc(X))
            X = X + 1
        Loop While X <= 19
        X = 0
        Do
            If Trim(SignifReocc(X)) <> "" Then SW.WriteLine("Significant Reoccurrence: " & SignifReocc(X))
            X = X + 1
        Loop While X <= 19

        If Trim(Zone) <> "" Then SW.WriteLine("Zone: " & Zone)

        If Trim(Age) <> "" Then SW.WriteLine("Age: " & Age)

        If Trim(Ma) <> "" Then SW.WriteLine("Ma: " & Ma)

        If Trim(Formation) <> "" Then SW.WriteLine("Formation: " & Formation)

        If Trim(BioEvent) <> "" Then SW.WriteLine("Event: " & BioEvent)

        ' Only the first NumInMast Fossil entries are written. A count of -1 or -2 gives an
        ' unscored line marked "[  ?  ]" or "[  +  ]", any count above 0 gives a scored line, and
        ' 0 or any other value writes nothing.
        For X = 0 To NumInMast - 1
            'invalid bugs
            If Fossil(X).BugCount = -1 Then SW.WriteLine("-" & Fossil(X).SpecName & "          " & "[  ?  ]  " & Fossil(X).TypeID)
            If Fossil(X).BugCount = -2 Then SW.WriteLine("-" & Fossil(X).SpecName & "          " & "[  +  ]  " & Fossil(X).TypeID)
            'valid bugs
            If Fossil(X).BugCount > 0 Then
                ' Str puts a leading space before positive numbers, so it is trimmed off and the
                ' result padded to 5 characters; for example, 7 becomes "7    ", while a count
                ' with 6 or more digits is kept whole.
                Line = Trim(Str(Fossil(X).BugCount))
                If Len(Line) <= 5 Then
                    Line = Line & "     "
                    Line = Line.Substring(0, 5)
                End If
                ' These two texts are cleared so they are not written as an abundance value.
                If Trim(Fossil(X).BugRelAbund) = "Show Image" Then Fossil(X).BugRelAbund = ""
                If Trim(Fossil(X).BugRelAbund) = "Edit This Bug Name" Then Fossil(X).BugRelAbund = ""
                ' The abundance is padded or cut to exactly 10 characters, so "R" becomes "R" plus
                ' 9 spaces and "Very abundant" becomes "Very abund". The change is stored back
                ' into Fossil, so the in-memory value changes as well.
                If Len(Fossil(X).BugRelAbund) < 10 Then
                    Fossil(X).BugRelAbund = Fossil(X).BugRelAbund & "          "
                    Fossil(X).BugRelAbund = Fossil(X).BugRelAbund.Substring(0, 10)
                End If
                Fossil(X).BugRelAbund = Fossil(X).BugRelAbund.Substring(0, 10)
                ' A TypeID starting with "00" gives a line prefixed with "-", and any other TypeID
                ' gives one prefixed with "="; a TypeID shorter than 2 characters makes Substring
                ' fail into ErrHandle.
                If Trim(Fossil(X).TypeID.Substring(0, 2)) = "00" Then
                    SW.WriteLine("-" & Fossil(X).SpecName & Fossil(X).BugRelAbund & "[" & Line & "]  " & Fossil(X).TypeID)
                Else
                    SW.WriteLine("=" & Fossil(X).SpecName & Fossil(X).BugRelAbund & "[" & Line & "]  " & Fossil(X).TypeID)
                End If
            End If
        Next
        If Trim(LithString) <> "" Then SW.WriteLine("$ Lithology: " & LithString)
        ' AccessLith is refreshed from the text box here, so the backup also updates that shared
        ' field.
        AccessLith = Trim(txtAccessLith.Text)
        If Trim(AccessLith) <> "" Then SW.WriteLine("Lithologic Accessories: " & AccessLith)

        For X = 0 To dgvFootnotes.Rows.Count - 1
            If Trim(dgvFootnotes.Rows(X).Cells(0).Value) <> "" Then SW.WriteLine("*" & dgvFootnotes.Rows(X).Cells(0).Value)
        Next
        ' Minutes and seconds are written without zero padding, so 5 minutes 7 seconds appears as
        ' "5:7", unlike the status label.
        If IncludeTimeStampinData = True Then SW.WriteLine("Time: " & MinuteCount & ":" & SecondCount)
        SW.WriteLine("...")
        SW.Close()
        Exit Sub
ErrHandle:
        FileClose()
        ' The writer is closed on the error path too, so the .sam file is not left open after a
        ' failed backup.
        If SW IsNot Nothing Then SW.Close()
        MsgBox("Auto-Backing up sample: " & Err.Number & " - " & Err.Description)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' After each tick SecondCount stays between 0 and 59; for example, the tick after 4:59
        ' makes it 60, which rolls over to 5:00.
        SecondCount = SecondCount + 1
        If SecondCount = 60 Then
            MinuteCount = MinuteCount + 1
            SecondCount = 0
        End If
        ' Seconds below 10 get a leading zero, so the label shows "5:07" and not "5:7".
        If SecondCount < 10 Then
            statlblTimer.Text = "Time: " & MinuteCount & ":0" & SecondCount
        Else
            statlblTimer.Text = "Time: " & MinuteCount & ":" & SecondCount
        End If
        If frmSetup.txtBeepTime.Text <> "" Then
            ' The minute must equal the beep time, and the beep fires only on seconds 0, 1 and 2
            ' of that minute, so a setting of 10 beeps at 10:00, 10:01 and 10:02 and then stays
            ' silent.
            If MinuteCount >= Val(frmSetup.txtBeepTime.Text) And MinuteCount < Val(frmSetup.txtBeepTime.Text) + 1 And SecondCount <= 2 Then
                Beep()
            End If
        End If
    End Sub

    Sub ChangeGridBkgColor()
        DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol).Style.BackColor = SelectedColor
        If CurrentAbbrev <> "" Then
            Dim I As Integer
            For I = 0 To NumInMast - 1
                If Trim(CurrentAbbrev) = Trim(Fossil(I).Abbrev) Or Trim(CurrentAbbrev) = Trim(Fossil(I).SpecName) Then
                    DataGridMastDict.Rows(I).Cells(3).Style.BackColor = SelectedColor
                    DataGridMastDict.Rows(I).Cells(3).Value = SelectedColorText
                    Exit For
                End If
            Next
            'Apply all changes, or else the mini dictionary color change will be lost.
            ApplyMastDictChanges()
        End If
    End Sub

    Private Sub MiniDicBkgRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgRed.Click
        ' SelectedColorText is the same name that is passed to FromName, so the word stored in the
        ' master grid names the same color that is shown.
        SelectedColor = Color.FromName("Red")
        SelectedColorText = "Red"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgBlue.Click
        SelectedColor = Color.FromName("Blue")
        SelectedColorText = "Blue"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgGreen.Click
        SelectedColor = Color.FromName("Green")
        SelectedColorText = "Green"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgOrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgOrange.Click
        SelectedColor = Color.FromName("Orange")
        SelectedColorText = "Orange"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgYellow.Click
        SelectedColor = Color.FromName("Yellow")
        SelectedColorText = "Yellow"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgAzure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgAzure.Click
        SelectedColor = Color.FromName("Azure")
        SelectedColorText = "Azure"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgBeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgBeige.Click
        SelectedColor = Color.FromName("Beige")
        SelectedColorText = "Beige"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgChartreuse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgChartreuse.Click
        SelectedColor = Color.FromName("Chartreuse")
        SelectedColorText = "Chartreuse"
        ChangeGridBkgColor()
    End Sub


    Private Sub MiniDicBkgChocolate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgChocolate.Click
        SelectedColor = Color.FromName("Chocolate")
        SelectedColorText = "Chocolate"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgCoral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgCoral.Click
        SelectedColor = Color.FromName("Coral")
        SelectedColorText = "Coral"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgCyan.Click
        SelectedColor = Color.FromName("Cyan")
        SelectedColorText = "Cyan"
        ChangeGridBkgColor()
    End Sub


    Private Sub MiniDicBkgDarkBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgDarkBlue.Click
        SelectedColor = Color.FromName("DarkBlue")
        SelectedColorText = "DarkBlue"
        ChangeGridBkgColor()
    End Sub


    Private Sub MiniDicBkgForestGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgForestGreen.Click
        SelectedColor = Color.FromName("ForestGreen")
        SelectedColorText = "ForestGreen"
        ChangeGridBkgColor()
    End Sub


    Private Sub MiniDicBkgGold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgGold.Click
        SelectedColor = Color.FromName("Gold")
        SelectedColorText = "Gold"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgGray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgGray.Click
        SelectedColor = Color.FromName("Gray")
        SelectedColorText = "Gray"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgLavender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgLavender.Click
        SelectedColor = Color.FromName("Lavender")
        SelectedColorText = "Lavender"
        ChangeGridBkgColor()
    End Sub


    Private Sub MiniDicBkgPlum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgPlum.Click
        SelectedColor = Color.FromName("Plum")
        SelectedColorText = "Plum"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgRoyalBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgRoyalBlue.Click
        SelectedColor = Color.FromName("RoyalBlue")
        SelectedColorText = "RoyalBlue"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgTomato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgTomato.Click
        SelectedColor = Color.FromName("Tomato")
        SelectedColorText = "Tomato"
        ChangeGridBkgColor()
    End Sub

    Private Sub MiniDicBkgBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgBlack.Click
        SelectedColor = Color.FromName("Black")
        SelectedColorText = "Black"
        ChangeGridBkgColor()
    End Sub


    Private Sub MiniDicBkgWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniDicBkgWhite.Click
        SelectedColor = Color.FromName("White")
        SelectedColorText = "White"
        ChangeGridBkgColor()
    End Sub

    ''' <summary>
    ''' Works like ChangeGridBkgColor, but it sets the foreground color and uses master column 4
    ''' instead of column 3.
    ''' </summary>
    Sub ChangeGridTextColor()
        DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol).Style.ForeColor = SelectedColor
        If CurrentAbbrev <> "" Then
            Dim I As Integer
            For I = 0 To NumInMast - 1
                If Trim(CurrentAbbrev) = Trim(Fossil(I).Abbrev) Or Trim(CurrentAbbrev) = Trim(Fossil(I).SpecName) Then
                    DataGridMastDict.Rows(I).Cells(4).Style.ForeColor = SelectedColor
                    DataGridMastDict.Rows(I).Cells(4).Value = SelectedColorText
                    Exit For
                End If
            Next
            'Apply all changes, or else the mini dictionary color change will be lost.
            ApplyMastDictChanges()
        End If
    End Sub

    Private Sub RedMiniDicText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedMiniDicText.Click
        ' As with the background colors, the stored text must match the name given to FromName.
        SelectedColor = Color.FromName("Red")
        SelectedColorText = "Red"
        ChangeGridTextColor()
    End Sub

End Class
