' Handles the form's file, project, sample and dictionary menu commands, the context-menu edits to
' taxon counts, and the taxon image viewer. The handlers share form-level state: SampleID,
' Project, BugWinDir, CurrentMini, the Fossil array and the current grid row and column. Changing
' the project or master dictionary is refused while SampleID is non-blank. Opening a project sets
' Project and ProjectPrefix before ReadBELDEZOHeader and LoadSampleCombo read them. Count edits
' update both the Fossil entry and the mini dictionary cell to the right of the clicked cell, then
' refresh the current-sample grid and call BackUpSample.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.ComTypes
Imports System.Math
Imports System.Security.Cryptography
Imports System.Type
Imports System.Speech.Synthesis

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exiting is blocked while a sample is open. Because SampleID is trimmed first, a SampleID
    ''' made only of spaces counts as no sample. Any runtime error is reported with its number and
    ''' message instead of being raised.
    ''' </summary>
    Private Sub mnuExit_MouseUp(sender As Object, e As MouseEventArgs) Handles mnuExit.MouseUp
        On Error GoTo ErrorHandler

        If Trim(SampleID) <> "" Then
            MsgBox("There is a sample open!  Please close the sample before exiting BugWin.")
            Exit Sub
        End If

        Application.Exit()
        Exit Sub

ErrorHandler:
        MsgBox("Error exiting BugWin.  " + CStr(Err.Number) + " - " + ErrorToString(Err.Number))

    End Sub

    Private Sub mnuStartNewSample_MouseUp(sender As Object, e As MouseEventArgs) Handles mnuStartNewSample.MouseUp
        NewSample()
    End Sub

    Private Sub mnubutNewProject_Click_1(sender As Object, e As EventArgs) Handles mnubutNewProject.Click
        NewProject()
    End Sub

    ''' <summary>
    ''' Only the chosen file's name is kept in Project, not its folder; ReadBELDEZOHeader and the
    ''' notepad command later rebuild the path as BugWinDir plus Project.
    ''' </summary>
    Private Sub mnuOpenProject_Click(sender As Object, e As EventArgs) Handles mnuOpenProject.Click
        Dim fileDialog As New OpenFileDialog

        On Error GoTo ErrorHandler
        ' This check is not trimmed the way the exit check is, so a SampleID of spaces still
        ' blocks the project change.
        If SampleID <> "" Then
            MsgBox("You have a sample open.  Close the sample before changing Projects.")
            Exit Sub
        End If

        fileDialog.InitialDirectory = BugWinDir
        fileDialog.Filter = "BugWin Data Files (*.BWD)|*.BWD;*.bwd"
        fileDialog.RestoreDirectory = True

        If fileDialog.ShowDialog() = DialogResult.OK Then
            Dim FileName As String = fileDialog.FileName()
            Dim position As Integer
            Dim temp As IO.FileInfo
            temp = New IO.FileInfo(FileName)
            Project = temp.Name()
            ' ProjectPrefix is the name up to its first dot: for "Core.BWD", InStr gives 5 and
            ' Substring(0, 4) gives "Core". A name with no dot makes InStr return 0, Substring(0,
            ' -1) raises an error, and the error handler reports it.
            position = InStr(Project, ".")
            ProjectPrefix = Project.Substring(0, position - 1)
        End If

        ' These lines run even when the dialog is cancelled, so the labels, header and sample
        ' combo are simply reloaded from the Project that was already set.
        statlblProject.Text = "Project: " + Project
        cboProjects.Text = Project

        ReadBELDEZOHeader()

        LoadSampleCombo()
        Exit Sub
ErrorHandler:
        MsgBox("Error selecting existing Project. " + CStr(Err.Number) + " - " + ErrorToString(Err.Number))

    End Sub

    ' Reads the open project's BELDEZO header; the project's combo calls it too.
    Public Sub ReadBELDEZOHeader()
        ' Header fields are read only for the BELDEZO client type; for any other type the BELDEZO_
        ' variables keep their earlier values.
        If ClientType = "BELDEZO" Then
            Dim IODPinput As New StreamReader(BugWinDir & "\" + Project)
            Do
                ' Padding each line with spaces keeps the fixed-length Substring prefix checks
                ' below from running past the end of short or blank lines. On an empty file the
                ' single ReadLine returns Nothing, and the concatenation still yields a string of
                ' spaces.
                Dummy = IODPinput.ReadLine() + "                                                 "
                ' Mid is 1-based, so it skips the label and one space: "BELDEZO Expedition: 379" has
                ' a 19-character label, and Mid(..., 21) returns "379".
                If Dummy.Substring(0, 19) = "BELDEZO Expedition:" Then BELDEZO_Expedition = Trim(Mid(Dummy, 21))
                ' Same pattern as the expedition line: "BELDEZO Site:" is 13 characters, so Mid
                ' from 15 skips the label and one space.
                If Dummy.Substring(0, 13) = "BELDEZO Site:" Then BELDEZO_Site = Trim(Mid(Dummy, 15))
                If Dummy.Substring(0, 13) = "BELDEZO Hole:" Then BELDEZO_Hole = Trim(Mid(Dummy, 15))
                If Dummy.Substring(0, 12) = "Fossil Type:" Then BELDEZO_FossilType = Trim(Mid(Dummy, 14))
                ' The loop ends there or at the end of the file; the header fields must come before
                ' a line starting with a space and five @ signs.
                If Dummy.Substring(0, 6) = " @@@@@" Then Exit Do
            Loop Until IODPinput.Peek() = -1
            ' Closing the reader releases the project file so other routines can open it again.
            IODPinput.Close()
        End If
    End Sub

    ''' <summary>
    ''' The flag tells the rest of the form that the sample is being saved and left. When the final
    ''' view is shown, the cancel flag is reset first so FinalSampleView can set it to stop the
    ''' save. When the view is skipped, the save depends on whatever value FinalSampleView_Cancel
    ''' already holds.
    ''' </summary>
    Private Sub mnuCloseSample_Click(sender As Object, e As EventArgs) Handles mnuCloseSample.Click
        SaveAndQuitSampleMode = True
        If ShowFinalSampleView = True Then
            FinalSampleView_Cancel = False
            FinalSampleView()
        End If
        If FinalSampleView_Cancel = False Then CloseSaveCurrentSample()
    End Sub

    ''' <summary>
    ''' Only a Yes answer discards the sample. No and Cancel leave everything untouched.
    ''' </summary>
    Private Sub mnuAbortCurrentSample_MouseUp(sender As Object, e As MouseEventArgs) Handles mnuAbortCurrentSample.MouseUp

        Dim nResponse As DialogResult
        nResponse = MessageBox.Show("Are you SURE you want to abort the current sample without saving it?", "Abort Sample", MessageBoxButtons.YesNoCancel)
        If nResponse = Windows.Forms.DialogResult.Yes Then
            ' The timer is stopped and its counters zeroed before InitializeSampleInfo resets the
            ' sample, so the next sample's count time starts from zero.
            Timer1.Enabled = False
            statlblTimer.Text = ""
            MinuteCount = 0
            SecondCount = 0
            statlblTotAbund.Text = "Total: "
            InitializeSampleInfo()
            dgvFootnotes.Rows.Clear()
            SavePreExistingSample = False
        ElseIf nResponse = Windows.Forms.DialogResult.No Then
        ElseIf nResponse = Windows.Forms.DialogResult.Cancel Then
        End If

    End Sub

    ''' <summary>
    ''' Exports the whole project as a comma-separated table: one heading row of taxa, then one row
    ''' per sample. The file is opened in Excel or Notepad afterwards.
    ''' </summary>
    Private Sub CreateCSV()
        Dim Samp As Integer
        Dim sw As StreamWriter
        Dim Counter As Integer
        Dim CSVName As String
        Dim StringLength As Integer
        Dim Spec As Integer

        On Error GoTo ErrorHandler

        ' GetSpecs and GetMatrix must run first, because they fill SpecList, SampleList,
        ' SampleDatArray, NumSpec and NumSamp, which the loops below read.
        GetSpecs()
        GetMatrix()

        StringLength = InStr(Project, ".")
        ' The dot is kept and the extension replaced: for "Core.BWD", InStr gives 5, Substring(0,
        ' 5) gives "Core.", and the result is "Core.CSV". The file is overwritten if it already
        ' exists.
        CSVName = Project.Substring(0, StringLength) + "CSV"

        sw = New StreamWriter(BugWinDir & "\" + CSVName)

        sw.WriteLine("BugWin 2016 Data file: " + Project)
        sw.WriteLine("")

        ' The heading row writes SpecList(0) through SpecList(NumSpec), so it has NumSpec + 1
        ' fields. Entry 0 sits above the sample-name column and matches each data row:
        ' SampleList(Samp) followed by SampleDatArray(Samp, 1 to NumSpec).
        For Counter = 0 To NumSpec
            ' The last field in each row gets no trailing comma.
            If Counter = NumSpec Then
                sw.Write(Trim(SpecList(Counter)))
            Else
                sw.Write(Trim(SpecList(Counter)) + ",")
            End If

        Next
        sw.Write(vbCrLf)
        For Samp = 1 To NumSamp
            sw.Write(Trim(SampleList(Samp)) + ",")
            For Spec = 1 To NumSpec
                If Spec = NumSpec Then
                    sw.Write(SampleDatArray(Samp, Spec))
                Else
                    sw.Write(SampleDatArray(Samp, Spec) & ",")
                End If
            Next
            sw.Write(vbCrLf)
        Next
        ' The writer is closed before the viewer is launched, so the file is complete on disk when
        ' Excel or Notepad opens it.
        sw.Close()

        ' Starting the bare file path opens it with the program Windows associates with .CSV
        ' files. The Notepad branch wraps the path in quotes so folders containing spaces arrive
        ' as a single argument.
        If CSVviewInExcel = True Then
            System.Diagnostics.Process.Start(BugWinDir & "\" + CSVName)
        Else
            System.Diagnostics.Process.Start("notepad.exe", """" & BugWinDir & "\" + CSVName & """")
        End If

        Exit Sub
ErrorHandler:
        MsgBox("Error creating Comma Delimited file. " + CStr(Err.Number) + " - " + ErrorToString(Err.Number))
    End Sub

    Private Sub mnuViewEditCurrrentMiniDic_Click(sender As Object, e As EventArgs) Handles mnuViewEditCurrrentMiniDic.Click
        ' The path is quoted so that a folder or file name with spaces reaches Notepad as one
        ' argument.
        System.Diagnostics.Process.Start("notepad.exe", """" & BugWinDir & "\" + CurrentMini & """")
    End Sub

    Private Sub OpenDataFileInWordPadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenDataFileInWordPadToolStripMenuItem.Click
        ' The project data file is opened in Notepad, using the same quoting.
        System.Diagnostics.Process.Start("notepad.exe", """" & BugWinDir & "\" + Project & """")
    End Sub

    Private Sub SelectMasterDictionaryToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles SelectMasterDictionaryToolStripMenuItem.Click
        Dim fd As New OpenFileDialog

        ' Master dictionaries cannot be changed while a sample is open.
        If SampleID <> "" Then
            MsgBox("You have a sample open. Please close the sample before changing Master Dictionaries.")
            Exit Sub
        End If

        fd.InitialDirectory = BugWinDir
        fd.Filter = "Master Dictionary (*.DCT)| *.DCT|(*.MST)|*.MAS| (*.TXT)|*.txt"
        fd.RestoreDirectory = True

        If fd.ShowDialog() = DialogResult.OK Then
            Try
                MasterDict = fd.FileName
                ' Only the file name is stored in MasterDict; the folder the user browsed to is
                ' dropped.
                MasterDict = Path.GetFileName(MasterDict)
                ReadMasterDict()
            Catch ex As Exception
                ' A read failure is shown to the user, but the method carries on and refreshes the
                ' labels and mini dictionary anyway.
                MessageBox.Show("Error Reading Master Dictionary - " + ex.Message())
            End Try
        End If

        ' This runs whether the dialog was confirmed or cancelled, so the mini dictionary is
        ' always reloaded against the current MasterDict.
        statlblMasterDict.Text = "Master Dictionary: " + MasterDict
        LoadMiniDict()
    End Sub

    ''' <summary>
    ''' Edits the selected taxon's count from the mini dictionary's context menu, and only while a
    ''' sample is open. The count is shown in the cell one column to the right of the clicked cell.
    ''' Every branch that changes the count also refreshes the current-sample grid and calls
    ''' BackUpSample.
    ''' </summary>
    Private Sub ContextMenuMiniDict_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuMiniDict.ItemClicked
        Dim Counter As Integer
        Dim Row As Integer
        Dim Col As Integer

        If SampleID <> "" Then
            Row = DataGridMiniDict.CurrentCellAddress.Y
            Col = DataGridMiniDict.CurrentCellAddress.X

            CurrentMiniDictRow = Row
            CurrentMiniDictCol = Col

            ' These two items are ignored here; Show Image has its own Click handler further down.
            If Trim(e.ClickedItem.Text) = "Show Abundance Histograms" Or Trim(e.ClickedItem.Text) = "Show Image" Then

            ElseIf e.ClickedItem.Text = "+10" Then
                Fossil(CurrentBugIndex).BugRelAbund = ""
                ' The current value is read back from the grid with Val, so "?" or "+" read as 0.
                ' A count of 1 is also treated as 0, so the first +10 on a one-count taxon gives
                ' 10, not 11. A cell showing 25 becomes 35. BugRelAbund is cleared so the entry
                ' becomes a plain numeric count.
                Fossil(CurrentBugIndex).BugCount = Val(DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value)
                If Fossil(CurrentBugIndex).BugCount = 1 Then Fossil(CurrentBugIndex).BugCount = 0
                Fossil(CurrentBugIndex).BugCount = Fossil(CurrentBugIndex).BugCount + 10
                DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = Fossil(CurrentBugIndex).BugCount
                lblCurrentBugCount.Text = Fossil(CurrentBugIndex).BugCount
                UpdateDataGridCurrentSamp()
                BackUpSample()
            ElseIf e.ClickedItem.Text = "+100" Then
                Fossil(CurrentBugIndex).BugRelAbund = ""
                ' Same rule as +10: a cell of 1 or a symbol becomes 100, and 40 becomes 140.
                Fossil(CurrentBugIndex).BugCount = Val(DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value)
                If Fossil(CurrentBugIndex).BugCount = 1 Then Fossil(CurrentBugIndex).BugCount = 0
                Fossil(CurrentBugIndex).BugCount = Fossil(CurrentBugIndex).BugCount + 100
                DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = Fossil(CurrentBugIndex).BugCount
                lblCurrentBugCount.Text = Fossil(CurrentBugIndex).BugCount
                UpdateDataGridCurrentSamp()
                BackUpSample()
            ElseIf e.ClickedItem.Text = "-1" Then
                ' No lower bound is applied: a cell showing 0 becomes -1, the same value the "?"
                ' item stores. BugRelAbund is not cleared in this branch.
                Fossil(CurrentBugIndex).BugCount = Val(DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value) - 1
                DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = Fossil(CurrentBugIndex).BugCount
                lblCurrentBugCount.Text = Fossil(CurrentBugIndex).BugCount
                UpdateDataGridCurrentSamp()
                BackUpSample()
            ElseIf e.ClickedItem.Text = "0" Then
                ' Zero clears both the count and any relative-abundance label.
                DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = 0
                Fossil(CurrentBugIndex).BugCount = 0
                Fossil(CurrentBugIndex).BugRelAbund = ""
                UpdateDataGridCurrentSamp()
                BackUpSample()
            ElseIf e.ClickedItem.Text = "?" Then
                DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = "?"
                ' "?" and "+" are stored as the negative codes -1 and -2, while the grid and label
                ' show the symbol itself.
                Fossil(CurrentBugIndex).BugCount = -1
                lblCurrentBugCount.Text = "?"
                UpdateDataGridCurrentSamp()
                BackUpSample()
            ElseIf e.ClickedItem.Text = "+" Then
                DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol + 1).Value = "+"
                Fossil(CurrentBugIndex).BugCount = -2
                lblCurrentBugCount.Text = "+"
                UpdateDataGridCurrentSamp()
                BackUpSample()

            Else
                ' Any other item is taken as a relative-abundance name and matched, after
                ' trimming, against TaxRelAbund entries 0 to 9. A match sets the count to
                ' TaxAbundNum and shows TaxAbundSymb in the grid.
                Fossil(CurrentBugIndex).BugRelAbund = e.ClickedItem.Text
                For Counter = 0 To 9
                    If Fossil(CurrentBugIndex).BugRelAbund = Trim(TaxRelAbund(Counter)) Then
                        Fossil(CurrentBugIndex).BugCount = TaxAbundNum(Counter)
                        ' This branch writes to the cell at CurrentMiniDictY and CurrentMiniDictX,
                        ' not at the Row and Col captured at the top of this handler.
                        DataGridMiniDict.Rows(CurrentMiniDictY).Cells(CurrentMiniDictX + 1).Value = TaxAbundSymb(Counter)
                        lblCurrentBugCount.Text = Fossil(CurrentBugIndex).BugCount
                        UpdateDataGridCurrentSamp()
                        BackUpSample()
                        Exit Sub
                    End If
                Next
                ' With no match, BugRelAbund keeps the clicked text, the count is left unchanged,
                ' and the sample is still backed up.
                BackUpSample()
            End If
        End If

    End Sub
    '***********************************************************
    'Show Image of bug when right-clicked 
    '***********************************************************
    '*As of 1/25/2007 This is a kludgy routine. It handles several differnt ways that
    'the pictures are arranged in the user pictures directory.  The User Pictures directory
    'should  have a file for each image of the bug.  Primary Image should be the whole or main 
    'image name, ie. "Eucampia sp.jpg" and additional alternate images should have the same name 
    'with a space and a sequential number at the end such as "Eucampia sp 001.jpg, Eucampia sp 002.jpg".
    'So currently the search algorithm first looks for the main picture, then cycles through from 001 to 011 picking
    'up those additional images.
    Private Sub ShowImageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowImageToolStripMenuItem.Click
        ShowImage()
    End Sub
    ''' <summary>
    ''' Needs the User Pictures folder under BugWinDir. The taxon's full name comes from
    ''' CurrentAbbrev when that is set, and otherwise from whatever CurrentlySelectedBug already
    ''' holds. Files are looked up by exact name plus the suffixes ".jpg", ".bio" and " 001.jpg"
    ''' through " 011.jpg".
    ''' </summary>
    Public Sub ShowImage()

        Dim Counter As Integer
        Dim FileName As String
        Dim ImageIndex As Integer
        Dim PictureFound As Boolean

        On Error GoTo ErrorHandler
        If Directory.Exists(BugWinDir & "\User Pictures") = False Then
            MsgBox("The User Pictures folder is not present. It does not ship with the installation, but you can get one by contacting ElnoNia.")
            Exit Sub
        End If

        ' The bio text is cleared first, so a taxon without a .bio file does not show the previous
        ' taxon's text.
        frmBugBio.richtxtBio2.Text = ""

        If CurrentAbbrev <> "" Then
            ' The abbreviation is compared, trimmed, with each master entry's Abbrev. The first
            ' match supplies the species name, and with no match CurrentlySelectedBug is left as
            ' it was.
            For Counter = 0 To NumInMast - 1
                If Trim(CurrentAbbrev) = Trim(Fossil(Counter).Abbrev) Then
                    CurrentlySelectedBug = Trim(Fossil(Counter).SpecName)
                    Exit For
                End If
            Next
        End If

        ' VB compares a string with Nothing as if Nothing were an empty string, so an empty name
        ' also ends the method here.
        If CurrentlySelectedBug = Nothing Then Exit Sub

        If File.Exists(BugWinDir & "\User Pictures\" + CurrentlySelectedBug + ".jpg") Then
            frmBugBio.QueenImage2.Image = System.Drawing.Image.FromFile(Path.GetFullPath(BugWinDir & "\User Pictures\" + CurrentlySelectedBug + ".jpg"))
        End If

        If File.Exists(BugWinDir & "\User Pictures\" + CurrentlySelectedBug + ".bio") Then
            frmBugBio.richtxtBio2.LoadFile(BugWinDir & "\User Pictures\" + CurrentlySelectedBug + ".bio")
        End If

        PictureFound = False
        ' Thumbnails are loaded in numeric order, and the first missing number jumps straight to
        ' SkipAround. A gap at 003 therefore stops 004 through 011 from loading. Each thumbnail's
        ' Tag keeps its full path.
        For ImageIndex = 1 To 11
            Select Case ImageIndex
                Case 1
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 001.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb1.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb1.Image.Tag = FileName
                    ' PictureFound is set only by the 001 image, which is what decides whether the
                    ' original is shown beside the thumbnails.
                    PictureFound = True
                Case 2
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 002.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb2.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb2.Image.Tag = FileName
                Case 3
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 003.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb3.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb3.Image.Tag = FileName
                Case 4
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 004.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb4.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb4.Image.Tag = FileName
                Case 5
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 005.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb5.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb5.Image.Tag = FileName
                Case 6
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 006.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb6.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb6.Image.Tag = FileName
                Case 7
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 007.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb7.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb7.Image.Tag = FileName
                Case 8
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 008.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb8.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb8.Image.Tag = FileName
                Case 9
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 009.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb9.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb9.Image.Tag = FileName
                Case 10
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 010.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb10.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb10.Image.Tag = FileName
                Case 11
                    FileName = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + " 011.jpg"
                    If File.Exists(FileName) = False Then
                        GoTo SkipAround
                    End If
                    frmBugBio.pictThumb11.Image = System.Drawing.Image.FromFile(Path.GetFullPath(FileName))
                    frmBugBio.pictThumb11.Image.Tag = FileName
            End Select
        Next
SkipAround:
        ' When 001 exists but the main .jpg does not, FromFile raises file-not-found. The handler
        ' silences that error, and the bio form is not shown on that call.
        If PictureFound = True Then
            'load Original image
            frmBugBio.picThmbOriginal.Image = System.Drawing.Image.FromFile(Path.GetFullPath(BugWinDir & "\User Pictures\" + CurrentlySelectedBug + ".jpg"))
            frmBugBio.picThmbOriginal.Image.Tag = BugWinDir & "\User Pictures\" + CurrentlySelectedBug + ".jpg"
        End If

        frmBugBio.Width = 900
        frmBugBio.Height = 600
        frmBugBio.Text = CurrentlySelectedBug
        frmBugBio.cmdApplyChanges.BackColor = Color.LightGray
        ' When the call comes from the bio form itself, the flag is reset and the already-open
        ' form is just refreshed; otherwise the form is brought up on top of other windows.
        If CallingFromBugBioForm = True Then
            CallingFromBugBioForm = False
        Else
            frmBugBio.TopMost = True
            frmBugBio.Show()
        End If
        Exit Sub

ErrorHandler:
        ' Error 53 (file not found) is suppressed without a message; every other error is
        ' reported. Either way, the remaining steps, including showing the form, are skipped.
        If Err.Number <> 53 Then
            MsgBox("Error Loading picture or bio file of current bug... " + CStr(Err.Number) + " - " + ErrorToString(Err.Number))
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected taxon from the mini dictionary file by copying every other line to
    ''' Temp.txt and then copying Temp.txt back over the original. Lines are compared after
    ''' trimming, so leading or trailing spaces do not stop a match.
    ''' </summary>
    Private Sub toolbutDeleteBug_Click(sender As Object, e As EventArgs) Handles toolbutDeleteBug.Click
        Dim line As String
        Dim sr As StreamReader
        Dim sw As StreamWriter
        Dim Counter As Integer

        On Error GoTo ErrorHandler

        line = CurrentlySelectedBug

        If File.Exists(BugWinDir & "\" & CurrentMini) = False Then
            Exit Sub
        Else
            sr = New StreamReader(BugWinDir & "\" & CurrentMini)
            sw = New StreamWriter(BugWinDir & "\" & "Temp.txt")

            While (sr.Peek <> -1)
                line = sr.ReadLine()
                If (Trim(line) <> Trim(CurrentlySelectedBug)) Then
                    sw.WriteLine(line)
                End If
            End While

            ' Any master entry with the same species name also has its count and abundance label
            ' cleared, so the current sample no longer counts the removed taxon.
            For Counter = 0 To NumInMast
                If Trim(CurrentlySelectedBug) = Trim(Fossil(Counter).SpecName) Then
                    Fossil(Counter).BugCount = 0
                    Fossil(Counter).BugRelAbund = ""
                    lblCurrentBugCount.Text = 0
                    UpdateDataGridCurrentSamp()
                End If
            Next

            ' Both streams are closed before the copy, so Temp.txt is fully written and the mini
            ' dictionary file is no longer held open when it is overwritten.
            sr.Close()
            sw.Close()

            File.Copy(BugWinDir & "\" & "Temp.txt", BugWinDir & "\" + CurrentMini, True)

            ' Reloading the mini dictionary makes the grid match the rewritten file.
            LoadMiniDict()
        End If

        Exit Sub

ErrorHandler:
        sr.Close()
        MsgBox("Error deleting bug from Mini Dic. " + CStr(Err.Number) + " - " + ErrorToString(Err.Number))
    End Sub

    Private Sub RefreshMiniDicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMiniDicToolStripMenuItem.Click
        LoadMiniDict()
    End Sub

    Private Sub DataGridMastDict_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridMastDict.CellMouseClick
        ' The clicked cell's row and column are remembered for the master dictionary menu
        ' handlers.
        CurrentMasterDictRow = DataGridMastDict.CurrentRow.Index
        CurrentMasterDictCol = DataGridMastDict.CurrentCell.ColumnIndex

        ' Columns 0 to 2 get the general master menu; later columns get the colour menu.
        If CurrentMasterDictCol < 3 Then
            DataGridMastDict.ContextMenuStrip = ContextMenuMastDictMenu
        Else
            DataGridMastDict.ContextMenuStrip = ContextMenuDictColors
        End If

        ' Column 0 holds the species name, which becomes the taxon that ShowImage and the delete
        ' command act on.
        CurrentlySelectedBug = Trim(DataGridMastDict.Rows(CurrentMasterDictRow).Cells(0).Value)
    End Sub

    Private Sub grpCurrentSample_MouseHover(sender As Object, e As EventArgs) Handles grpCurrentSample.MouseHover
        ' With AutoExpand on, hovering over the sample area moves the splitter to half the form
        ' width; a 1200-pixel-wide form puts it at 600.
        If AutoExpand Then SplitContainer1.SplitterDistance = Me.Width / 2
    End Sub

    Private Sub grpBugWinEditor_MouseHover(sender As Object, e As EventArgs) Handles grpBugWinEditor.MouseHover
        If AutoExpand Then SplitContainer1.SplitterDistance = Me.Width / 2
    End Sub

    Private Sub ToolStripCurrentSample_MouseHover(sender As Object, e As EventArgs) Handles ToolStripCurrentSample.MouseHover
        If AutoExpand Then SplitContainer1.SplitterDistance = Me.Width / 2
    End Sub

    Private Sub DataGridCurrentSamp_MouseHover(sender As Object, e As EventArgs) Handles DataGridCurrentSamp.MouseHover
        ' The new-sample form, when visible, is kept in front while the pointer is over the
        ' current-sample grid.
        If frmNewSample.Visible = True Then frmNewSample.BringToFront()
        If AutoExpand Then SplitContainer1.SplitterDistance = Me.Width / 2
    End Sub

    Private Sub mnuMasterShowPicture_Click(sender As Object, e As EventArgs) Handles mnuMasterShowPicture.Click
        ' The master's selected row is the taxon, not the last mini dictionary cell passed over.
        CurrentAbbrev = ""
        ShowImage()
    End Sub
End Class
