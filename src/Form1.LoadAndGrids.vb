Option Explicit On
Imports System.IO
Imports System.Reflection

Partial Public Class Form1
    Inherits Form

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused while a sample ID is set. Defaults are saved only when the form
        ' really closes.
        If Trim(SampleID) <> "" Then
            MsgBox("There is a sample open!  Please close the sample before exiting BugWin.")
            e.Cancel = True
            Return
        End If

        SaveDefaults()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error GoTo errhand
        Me.Cursor = Cursors.WaitCursor
        Timer1.Interval = 1000
        UserWarnedAboutUnsortedSample = False
        SpeechRecogRunning = False

        toolbutSpeechOn.Visible = False
        toolbutSpeakBug.Visible = True

        'Split the form between the left (DatagridView for Current Sample) and the right (DatagridView for Master and Mini Dict)
        ToolStripContainer1.Height = 95
        ' Mono lays out a toolbar text box 0 px wide unless the box inside has a minimum width.
        txtSearchMaster.TextBox.MinimumSize = New Size(txtSearchMaster.Width, 0)
        ' DoubleBuffered is not public on DataGridView, so it is set through reflection to reduce
        ' flicker when the grids redraw.
        Dim Propinfo As PropertyInfo = GetType(DataGridView).GetProperty("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic)
        Propinfo.SetValue(DataGridMiniDict, True, Nothing)
        Propinfo.SetValue(DataGridMastDict, True, Nothing)
        ' The splitter starts 200 px from the form's right edge.
        SplitContainer1.SplitterDistance = Me.Width - 200
        grpCurrentSample.Top = SplitContainer1.Panel2.Top + ToolStripCurrentSample.Height + 2
        grpCurrentSample.Height = SplitContainer1.Panel2.Height - 20
        grpCurrentSample.Width = SplitContainer1.Panel2.Width - 20
        DataGridCurrentSamp.Width = grpCurrentSample.Width * 0.9
        DataGridCurrentSamp.Height = SplitContainer1.Panel2.Height * 0.8
        dgvFootnotes.Top = cboSampleSize2.Top + 75
        lblFootnotes.Top = dgvFootnotes.Top - 20
        grpCurrentSample.Visible = True
        butDecreaseFont.Visible = False
        butIncreaseFont.Visible = False


        'If the /BugWin Directory Does Not Exist, then Create It
        If Directory.Exists(BugWinDir) = False Then
            Directory.CreateDirectory(BugWinDir)
        End If
        'If the default.fil file does not exist, then copy it from startup path
        If File.Exists(BugWinDir & "\default.fil") = False Then
            Dim sourceFile As String = Path.Combine(Application.StartupPath, "BugWin_Support_Files\default.fil")
            Dummy = Path.GetFileName(sourceFile)
            Dim destFile As String = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = System.IO.Path.Combine(Application.StartupPath, "BugWin_Support_Files\AddTVD.tmp")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = Path.Combine(Application.StartupPath, "BugWin_Support_Files\Crazy Cat MC 999 TX1 ST2.bwd")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = Path.Combine(Application.StartupPath, "BugWin_Support_Files\CurrentHisto.hst")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = Path.Combine(Application.StartupPath, "BugWin_Support_Files\LastSample.txt")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = Path.Combine(Application.StartupPath, "BugWin_Support_Files\MiniDicTemp.txt")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = Path.Combine(Application.StartupPath, "BugWin_Support_Files\Miocene.dic")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = Path.Combine(Application.StartupPath, "BugWin_Support_Files\nanno master.DCT")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

            sourceFile = Path.Combine(Application.StartupPath, "BugWin_Support_Files\QuickExcelValues.txt")
            Dummy = Path.GetFileName(sourceFile)
            destFile = BugWinDir & "\" & Dummy

            File.Copy(sourceFile, destFile)

        End If

        ' This must follow the copy block so that default.fil exists on first run.
        LoadDefaults()


        'Read the provided Master Dictionary into the Master Dictionary Datagrid
        ReadMasterDict()


        'Create the Current Sample Datagrid
        CreateCurrentSampleGrid()
        CreateMiniDicGrid()
        LoadMiniDict()
        AddMiniDictContextMenuItems() 'Add Context menu items to the Mini Dictionary datagrid

        'Find the et (Project) files and put into cboProjects
        LoadProjectCombo()
        LoadMiniDictCombo()

        ' AutoExpand mirrors the menu check state, which is set after defaults are loaded.
        If mnuAutoExpand.Checked = True Then
            AutoExpand = True
        Else
            AutoExpand = False
        End If

        Me.Cursor = Cursors.Default

        Exit Sub
errhand:
        MsgBox("Error loading initial form. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Public Sub LoadSampleCombo()
        ' Grab the list of samples currently in the project and load as a list into the 
        ' Open Sample combobox
        Dim SamplesInProject As Integer = 0
        Dim count As Integer = 0
        Dim i1 As Integer
        Dim i2 As Integer
        'Load List of samples in project
        'Values from 1 to max Samples
        '@nnn |datum elevation or depth

        Dim CurrentSamp As String
        Dim Num As Double
        Dim NumSamples As Integer
        Dim NumSamps As Integer

        ' The sample list holds at most 1501 samples, at indices 0-1500.
        ReDim SampleList(1500)
        SamplesInProject = 0

        If Not File.Exists(BugWinDir & "\" & Project) Then
            MsgBox("Current Project does not exist. Please choose another Project.")
            Exit Sub
        End If


        Dim objReader As New System.IO.StreamReader(BugWinDir & "\" & Project)
        Try
            cboSamples.Items.Clear()
            mnu_cboOpenExistingSample.Items.Clear()
            mnu_cboOpenExistingSample.Text = "Open Existing Sample"
            Do While objReader.Peek() <> -1
                Dummy = objReader.ReadLine()
                ' The padding lets Substring(0, 1) work on empty lines. Only lines starting with
                ' "@" are samples.
                Dummy = Dummy & "                                                                                    "
                If Dummy.Substring(0, 1) = "@" Then
                    CurrentSamp = Trim(Mid(Dummy, 2, 100))
                    cboSamples.Items.Add(Trim(CurrentSamp))
                    mnu_cboOpenExistingSample.Items.Add(Trim(CurrentSamp))
                    SampleList(SamplesInProject) = CurrentSamp
                    SamplesInProject = SamplesInProject + 1
                    count = count + 1
                    Num = Val(CurrentSamp)
                    NumSamples = Num
                End If

            Loop

        Catch Exc As Exception ' Report any errors.
            MsgBox(Exc.ToString)
        End Try
        statlblNumSamples.Text = "# Samples: " & count

        ' The reader is closed after Try/Catch, so it is also closed when a line fails to read.
        objReader.Close()
        NumSamps = SamplesInProject

        'Now sort the file
        SamplesInProject = 0
        count = 0
        'Check to make sure that the user has already been warned about unsorted samples

        If UserWarnedAboutUnsortedSample = False Then
            For i1 = 0 To NumSamps - 1 'Loop through the sample list
                For i2 = i1 + 1 To NumSamps - 1 'Start one down from the i1 counter
                    ' The order check compares Val of each sample ID, so text that does not start
                    ' with a number counts as 0. Any later sample with a smaller value reports the
                    ' earlier one. For example, "100, 90" reports 100.
                    If Val(SampleList(i1)) > Val(SampleList(i2)) Then
                        MsgBox(SampleList(i1) & " is out of order.  You must sort the samples in the Project before composing charts and exports.")
                        UserWarnedAboutUnsortedSample = True
                        Exit Sub
                    End If
                Next i2
            Next i1

            For i1 = 0 To NumSamps - 1 'Loop through the sample list
                For i2 = i1 + 1 To NumSamps - 1 'Start one down from the i1 counter

                    ' Duplicates are exact string matches, so "100" and "100.0" are not treated as
                    ' duplicates.
                    If SampleList(i1) = SampleList(i2) Then
                        MsgBox(SampleList(i1) & " is a duplicate.  Please reconcile this.")
                        Exit Sub
                    End If
                Next i2
            Next i1
        End If
    End Sub


    Public Sub LoadProjectCombo()
        Dim Files() As String
        Dim filename As String

        Try
            Files = GetFilesAnyCase(BugWinDir & "\", "*.bwd")
            cboProjects.Items.Clear()
            For Each filename In Files
                cboProjects.Items.Add(Path.GetFileName(filename))
            Next
        Catch Exc As Exception ' Report any errors.
            MsgBox(Exc.ToString)
        End Try

        If Not File.Exists(BugWinDir & "\" & Project) Then
            MsgBox("Current Project does not exist. Please choose a new Current Project.")
        Else
            cboProjects.Text = Project
        End If
    End Sub

    Public Sub LoadMiniDictCombo()
        Dim Files() As String
        Dim filename As String

        Try
            Files = GetFilesAnyCase(BugWinDir & "\", "*.dic")
            cboMiniDicts.Items.Clear()
            For Each filename In Files
                cboMiniDicts.Items.Add(Path.GetFileName(filename))
            Next
        Catch Exc As Exception ' Report any errors.
            MsgBox(Exc.ToString)
        End Try


        cboMiniDicts.Text = CurrentMini
    End Sub

    Public Sub GetNumInMast()
        On Error GoTo errhand
        'Returns the number of lines in the Master Dictionary file
        NumInMast = 0
        If Not File.Exists(BugWinDir & "\" & MasterDict) Then
            MsgBox("Your default Master Dictionary does not exist.  Select a Master Dictionary from the menu.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Every line is counted, including blank ones.
        Dim objReader As New System.IO.StreamReader(BugWinDir & "\" & MasterDict)
        Do While objReader.Peek() <> -1
            Dummy = objReader.ReadLine()
            NumInMast = NumInMast + 1
        Loop
        objReader.Close()
        Exit Sub
errhand:
        objReader.Close()
        MsgBox("Error getting number of taxa in Master Dict (Sub GetNumInMast). " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Public Sub CreateMasterDictGrid()

        DataGridMastDict.ColumnCount = 5
        GetNumInMast()
        DataGridMastDict.Columns(0).Width = 300
        DataGridMastDict.Columns(1).Width = 150
        DataGridMastDict.Columns(2).Width = 150
        DataGridMastDict.Columns(3).Width = 100
        DataGridMastDict.Columns(4).Width = 100
        ' Five spare rows are left beyond the counted taxa.
        DataGridMastDict.RowCount = NumInMast + 5


        DataGridMastDict.Columns(0).HeaderText = "Taxon"
        DataGridMastDict.Columns(1).HeaderText = "Abbreviation"
        DataGridMastDict.Columns(2).HeaderText = "10-digit Code"
        DataGridMastDict.Columns(3).HeaderText = "Cell Color"
        DataGridMastDict.Columns(4).HeaderText = "Text Color"

    End Sub
    Public Sub ReadMasterDict()
        On Error GoTo errhand
        Dim Count As Integer
        Dim objReader As System.IO.StreamReader = Nothing
        Me.Cursor = Cursors.WaitCursor
        ' Rows must exist before they are indexed while reading. RowCount is trimmed to the real
        ' count after the loop.
        DataGridMastDict.RowCount = 10000
        If Not File.Exists(BugWinDir & "\" & MasterDict) Then
            Me.Cursor = Cursors.Default
            MasterDictHasChanged = False
            Exit Sub
        End If
        objReader = New System.IO.StreamReader(BugWinDir & "\" & MasterDict)

        ReDim Fossil(10000)
        ' AbbrevArray holds at most 8001 entries and Fossil 10001. A longer file raises an error,
        ' which errhand reports.
        ReDim AbbrevArray(8000)

        MasterDictHasChanged = False

        NumInMast = 0
        Do While objReader.Peek() <> -1
            Dummy = objReader.ReadLine()
            ' Records are fixed-width. The name is in columns 1-32, abbreviation 33-44, 10-digit
            ' code 45-54, cell colour 55-66 and text colour 67-78, matching what SaveMasterDict
            ' writes. Padding a short line keeps Substring(0, 32) from throwing; Mid simply
            ' returns less for short lines.
            If Len(Dummy) < 32 Then
                Dummy = Dummy & "                                 "
            End If
            NumInMast = NumInMast + 1

            DataGridMastDict.Rows(NumInMast - 1).HeaderCell.Value = Str(NumInMast)

            Fossil(NumInMast - 1).SpecName = Dummy.Substring(0, 32)
            DataGridMastDict.Rows(NumInMast - 1).Cells(0).Value = Fossil(NumInMast - 1).SpecName
            Fossil(NumInMast - 1).Abbrev = Mid(Dummy, 33, 12)
            If Trim(Fossil(NumInMast - 1).Abbrev) = "" Then
                Count = InStr(Fossil(NumInMast - 1).SpecName, " ")
                ' With no stored abbreviation, one is built from the first 3 characters of the
                ' name, a space, and up to 6 characters after the first space. For example,
                ' "Globigerina bulloides" becomes "Glo bulloi". If the name has no space, InStr
                ' gives 0 and the species part starts at the name's first character.
                Genus = Fossil(NumInMast - 1).SpecName.Substring(0, 3)
                Species = Mid(Fossil(NumInMast - 1).SpecName, Count + 1, 6)
                Fossil(NumInMast - 1).Abbrev = Genus & " " & Species
                ' Flagging a change means the generated abbreviation is written back when the
                ' dictionary is next applied or saved.
                MasterDictHasChanged = True
            End If
            DataGridMastDict.Rows(NumInMast - 1).Cells(1).Value = Fossil(NumInMast - 1).Abbrev
            AbbrevArray(NumInMast - 1) = Trim(Fossil(NumInMast - 1).Abbrev)
            Fossil(NumInMast - 1).TypeID = Mid(Dummy, 45, 10)
            DataGridMastDict.Rows(NumInMast - 1).Cells(2).Value = Fossil(NumInMast - 1).TypeID

            'Check that the back color variable is not NULL or a number
            '   It could read NULL if the Master Dictionary fails to populate this field earlier in the 12-spaces
            BugBackColor = Trim(Mid(Dummy, 55, 12))
            ' A blank or numeric colour field falls back to White, so only names go to
            ' Color.FromName.
            If Trim(BugBackColor) = "" Or Val(BugBackColor) > 0 Then
                BugBackColor = "White"
            End If
            DataGridMastDict.Rows(NumInMast - 1).Cells(3).Value = BugBackColor
            'Convert the back color stored in the file to a color
            SelectedColor = Color.FromName(BugBackColor)
            'Update the back color of the relevant cell
            DataGridMastDict.Rows(NumInMast - 1).Cells(3).Style.BackColor = SelectedColor

            'Check that the text color variable is not NULL or a number
            BugTextColor = Trim(Mid(Dummy, 67, 12))
            If Trim(BugTextColor) = "" Or Val(BugTextColor) > 0 Then
                BugTextColor = "Black"
            End If

            DataGridMastDict.Rows(NumInMast - 1).Cells(4).Value = BugTextColor
            'Convert the text color stored in the file to a color
            SelectedColor = Color.FromName(BugTextColor)
            'Update the font color of the relevant cell
            DataGridMastDict.Rows(NumInMast - 1).Cells(4).Style.ForeColor = SelectedColor


        Loop
        objReader.Close()
        ' This shrinks AbbrevArray to exactly the taxa read. With an empty file the bound is -1,
        ' which gives an empty array.
        ReDim Preserve AbbrevArray(NumInMast - 1)

        ' One extra blank row is left at the end so a new taxon can be typed in.
        DataGridMastDict.RowCount = NumInMast + 1
        Me.Cursor = Cursors.Default
        CheckForDupesinMaster()
        Exit Sub
errhand:
        If objReader IsNot Nothing Then objReader.Close()
        MsgBox("Error opening or reading Master Dictionary. " & Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub

    End Sub

    Public Sub SaveMasterDict()
        Dim FirstName As String
        Dim Abbrev As String
        Dim TypeID As String
        Dim Background As String
        Dim Textcolor As String
        Dim counter As Integer
        ' Opening the writer empties the file at once. The grid is the only copy of the data until
        ' every row has been written.
        Dim FileWriter = New StreamWriter(BugWinDir & "\" & MasterDict)
        Me.Cursor = Cursors.WaitCursor

        For counter = 0 To DataGridMastDict.RowCount - 1
            FirstName = DataGridMastDict.Rows(counter).Cells(0).Value
            ' Rows with a blank taxon name are skipped, including the trailing new-entry row. An
            ' empty cell reads as Nothing, which Trim turns into "".
            If Trim(FirstName) <> "" Then
                ' Each field is padded and then cut to its fixed width: 32 + 12 + 10 + 12 + 12 =
                ' 78 characters per line. ReadMasterDict depends on these offsets.
                If Len(FirstName) < 32 Then
                    FirstName = FirstName & "                                 "
                End If
                FirstName = FirstName.Substring(0, 32)
                Abbrev = DataGridMastDict.Rows(counter).Cells(1).Value
                If Len(Abbrev) < 32 Then
                    Abbrev = Abbrev & "               "
                End If
                Abbrev = Abbrev.Substring(0, 12)
                TypeID = DataGridMastDict.Rows(counter).Cells(2).Value
                If Len(TypeID) < 32 Then
                    TypeID = TypeID & "               "
                End If
                TypeID = TypeID.Substring(0, 10)
                Background = DataGridMastDict.Rows(counter).Cells(3).Value
                If Len(Background) < 32 Then
                    Background = Background & "               "
                End If
                Background = Background.Substring(0, 12)
                Textcolor = DataGridMastDict.Rows(counter).Cells(4).Value
                If Len(Textcolor) < 32 Then
                    Textcolor = Textcolor & "               "
                End If
                Textcolor = Textcolor.Substring(0, 12)


                FileWriter.WriteLine(FirstName & Abbrev & TypeID & Background & Textcolor)

            End If
        Next counter
        FileWriter.Close()
        NumInMast = DataGridMastDict.RowCount

        ' Re-reading the saved file rebuilds Fossil and AbbrevArray from what was written and runs
        ' the duplicate check again.
        ReadMasterDict()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridMastDict_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridMastDict.CellBeginEdit

    End Sub


    Private Sub DataGridMastDict_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridMastDict.CellEndEdit
        MasterDictHasChanged = True
    End Sub



    Private Sub DataGridMastDict_MouseHover(sender As Object, e As EventArgs) Handles DataGridMastDict.MouseHover

        If frmNewSample.Visible = True Then
            frmNewSample.BringToFront()
        End If
        If AutoExpand = False Then
            Exit Sub
        Else

            ' With auto-expand on, hovering over the master grid moves the splitter to half the
            ' form width.
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If
    End Sub

    Private Sub DataGridMiniDict_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridMiniDict.CellEndEdit
        Dim rowindex As Integer = DataGridMiniDict.CurrentCellAddress.Y
        Dim colindex As Integer = DataGridMiniDict.CurrentCellAddress.X
        If MasterDictHasChanged = True Then
            ' Any answer other than Yes clears the flag without applying the edits, so the user is
            ' not asked again.
            If MsgBox("You edited your Master Dictionary and did not apply changes. Apply changes now?",
                      vbYesNoCancel, "Apply Changes?") = vbYes Then
                ApplyMastDictChanges()
                MasterDictHasChanged = False
            Else
                MasterDictHasChanged = False
            End If
        End If

        If Trim(SampleID) <> "" Then
            CurrentMiniDictX = DataGridMiniDict.CurrentCellAddress.X
            CurrentMiniDictY = DataGridMiniDict.CurrentCellAddress.Y

            'The current cell is in an abundance column on the MiniDict 
            If colindex Mod 2 <> 0 Then
                Dim AbbrvCandidate As String
                'This is the current cell in the relevant spp abundance column on the Mini Dict
                CurrentMiniDictRow = rowindex
                CurrentMiniDictCol = colindex


                'Take the temp abbreviation from the Mini Dict at the current row and column -1, to match 
                '   up with the cell that holds the abbreviation. 
                AbbrvCandidate = Trim(DataGridMiniDict.Rows(rowindex).Cells(colindex - 1).Value)
                For counter As Integer = 0 To NumInMast - 1
                    'Match up the abbreviation on the Mini Dict with the arrays holding abbreviations
                    'and full taxon names (Fossil.SpecName)
                    If AbbrvCandidate = Trim(Fossil(counter).Abbrev) Or AbbrvCandidate = Trim(Fossil(counter).SpecName) Then
                        'Since they match up, create a variable named CurrentBugIndex that 
                        'has value of the matched counter number (referring to the int value of the array)
                        CurrentBugIndex = counter
                        CurrentlySelectedBug = Trim(Fossil(counter).SpecName)
                        'Add the value of the abundance box to the Master Dictionary after checking that
                        'the Sample ID is not empty (allows user to clear abundances without running this routine)
                        If Trim(SampleID) <> "" Then
                            'Create a variable named newVal that is the Mini Dict cell value
                            Dim newVal As Double = Val(DataGridMiniDict.Rows(rowindex).Cells(colindex).Value)
                            Fossil(counter).BugCount = newVal
                            UpdateDataGridCurrentSamp()
                            ' The sample is backed up after every count change, once the
                            ' current-sample grid has been refreshed.
                            BackUpSample()
                            lblCurrentBug.Text = CurrentlySelectedBug
                            lblCurrentBugNumber.Text = counter + 1
                            lblCurrentBugCount.Text = Fossil(counter).BugCount
                            Exit Sub
                        End If
                    End If
                Next
            End If
        End If

    End Sub

    Private Sub DataGridMiniDict_CellMouseenter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridMiniDict.CellMouseEnter
        'Make abundance columns "writeable" here
        Dim col As Integer = DataGridMiniDict.CurrentCellAddress.X
        ' Only odd (count) columns are editable. The decision uses the current cell's column, not
        ' e.ColumnIndex.
        If col Mod 2 <> 0 Then
            DataGridMiniDict.ReadOnly = False
        End If
        If col Mod 2 = 0 Then
            DataGridMiniDict.ReadOnly = True
        End If

        'Create a variable to hold that Abbreviation that is stored in the Mini Dict at the current cell
        CurrentAbbrev = DataGridMiniDict.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        'Show the entire species name as listed in the Master as the cell's tooltip
        If CurrentAbbrev <> "" Then
            ' The loop does not stop early, so with repeated abbreviations the last match sets the
            ' tooltip.
            For counter As Integer = 0 To NumInMast - 1
                If Trim(CurrentAbbrev) = Trim(Fossil(counter).Abbrev) Then
                    DataGridMiniDict.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = Trim(Fossil(counter).SpecName)
                    CurrentMiniDictCol = e.ColumnIndex
                    CurrentMiniDictRow = e.RowIndex
                End If
            Next
        End If
    End Sub


    Private Sub DataGridMiniDict_MouseHover(sender As Object, e As EventArgs) Handles DataGridMiniDict.MouseHover
        If frmNewSample.Visible = True Then
            frmNewSample.BringToFront()
        End If

        If AutoExpand = False Then
            Exit Sub
        Else
            ' Hovering over the mini grid moves the splitter to 125 px from the form's right edge.
            SplitContainer1.SplitterDistance = Me.Width - 125
        End If
    End Sub


    Private Sub CreateCurrentSampleGrid()
        On Error GoTo errhand
        Dim counter As Integer

        DataGridCurrentSamp.ColumnCount = 4
        DataGridCurrentSamp.Columns(0).Width = 75
        DataGridCurrentSamp.Columns(1).Width = 275
        DataGridCurrentSamp.Columns(2).Width = 100
        DataGridCurrentSamp.Columns(3).Width = 75

        ' The current sample grid has a fixed 200 rows, each 20 px high: Mono draws no cell text in
        ' lower rows.
        DataGridCurrentSamp.RowCount = 200


        For counter = 0 To DataGridCurrentSamp.RowCount - 1
            DataGridCurrentSamp.Rows(counter).Height = 20
        Next
        DataGridCurrentSamp.Columns(0).HeaderText = "Num Count"
        DataGridCurrentSamp.Columns(1).HeaderText = "Taxon"
        DataGridCurrentSamp.Columns(2).HeaderText = "Abund Est."
        DataGridCurrentSamp.Columns(3).HeaderText = "Type ID"
        DataGridCurrentSamp.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Exit Sub
errhand:
        MsgBox("Error creating Current Sample Grid. " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

End Class
