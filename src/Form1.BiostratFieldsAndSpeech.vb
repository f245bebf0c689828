' Handles Form1's species-comment entry, backup-sample recovery, syncing sample depths from a
' reference CSV, count decrement, dictionary-entry editing, the sample-attributes panel, the
' biostratigraphy text fields and the speech toggle. The species, count and edit handlers search
' the shared Fossil array over its first NumInMast entries. They match an entry by CurrentAbbrev
' or by a grid cell and then refresh labels, the sample grid and the backup. Before a species
' comment is read or stored, any pending Master Dictionary edit is applied or discarded. The
' biostratigraphy TextChanged handlers keep module variables and the matching fields of
' frmBiostratComments in step.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stores the text box content as the BugRelAbund of the first Fossil entry whose Abbrev or
    ''' SpecName equals CurrentAbbrev. If nothing matches, nothing is stored and the text box keeps
    ''' its text.
    ''' </summary>
    Sub ProcessSpecComment()
        ' Any answer other than Yes, Cancel included, clears the flag without applying the edits.
        ' The comment is still processed afterwards.
        If MasterDictHasChanged = True Then
            Dim response As MsgBoxResult
            response = MsgBox("You edited your Master Dictionary and did not apply changes. Apply changes now?", MsgBoxStyle.YesNoCancel, "Apply Changes?")
            If response = MsgBoxResult.Yes Then
                Call ApplyMastDictChanges()
                MasterDictHasChanged = False
            Else
                MasterDictHasChanged = False
            End If
        End If


        Dim CurrentMastNum As Integer

        ' The search is linear and the first match wins. CurrentAbbrev is compared untrimmed
        ' against trimmed Fossil fields.
        For CurrentMastNum = 0 To NumInMast - 1
            If CurrentAbbrev = Trim(Fossil(CurrentMastNum).Abbrev) Or CurrentAbbrev = Trim(Fossil(CurrentMastNum).SpecName) Then

                CurrentBugIndex = CurrentMastNum
                CurrentlySelectedBug = Trim(Fossil(CurrentMastNum).SpecName)
                Fossil(CurrentBugIndex).BugRelAbund = Trim(txtSpeciesCommentTxtBox.Text)
                ' The stored comment is capped at 10 characters. For example, "very common here"
                ' (16 characters) is stored as "very commo".
                If Len(Fossil(CurrentBugIndex).BugRelAbund) > 10 Then
                    Fossil(CurrentBugIndex).BugRelAbund = Fossil(CurrentBugIndex).BugRelAbund.Substring(0, 10)
                End If
                ' Clearing the box, refreshing the grid and running BackUpSample in this order
                ' makes the new comment visible and saved before the labels update.
                txtSpeciesCommentTxtBox.Text = ""
                ContextMenuMiniDict.Visible = False
                UpdateDataGridCurrentSamp()
                BackUpSample()
                lblCurrentBug.Text = CurrentlySelectedBug
                ' Fossil is zero-based, so the label shows the 1-based position.
                lblCurrentBugNumber.Text = CurrentMastNum + 1
                lblCurrentBugCount.Text = Fossil(CurrentMastNum).BugCount
                Exit For
            End If
        Next CurrentMastNum

    End Sub

    ''' <summary>
    ''' Hovering loads the stored comment of the current entry into the text box, so the user edits
    ''' the existing value that ProcessSpecComment later writes back.
    ''' </summary>
    Private Sub mnuSpeciesCommentTxtBox_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpeciesCommentTxtBox.MouseHover


        If MasterDictHasChanged = True Then
            Dim response As MsgBoxResult
            response = MsgBox("You edited your Master Dictionary and did not apply changes. Apply changes now?", MsgBoxStyle.YesNoCancel, "Apply Changes?")
            If response = MsgBoxResult.Yes Then
                Call ApplyMastDictChanges()
                MasterDictHasChanged = False
            Else
                MasterDictHasChanged = False
            End If
        End If

        Dim CurrentMastNum As Integer

        ' Same first-match search as ProcessSpecComment. With no match the box is left as it was.
        For CurrentMastNum = 0 To NumInMast - 1
            If CurrentAbbrev = Trim(Fossil(CurrentMastNum).Abbrev) Or CurrentAbbrev = Trim(Fossil(CurrentMastNum).SpecName) Then

                CurrentBugIndex = CurrentMastNum
                CurrentlySelectedBug = Trim(Fossil(CurrentMastNum).SpecName)
                txtSpeciesCommentTxtBox.Text = Trim(Fossil(CurrentBugIndex).BugRelAbund)

                Exit For

            End If
        Next CurrentMastNum
    End Sub

    ''' <summary>
    ''' Builds the backup folder from the project name, copies the current project file into it with
    ''' a .BKR extension, then lists its .sam files in the recovery dialog.
    ''' </summary>
    Private Sub RecoverBackupSamplesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecoverBackupSamplesToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        Dim CurrentlyOpenSampFile As String
        Dim FoundBackupFile As String
        Dim SampExtPos As Integer

        frmRecoverBakSamps.CheckedListBox1.Items.Clear()
        frmRecoverBakSamps.txtViewSample.Text = ""

        ' InStr is 1-based. For "Site12.bwd" it returns 7, so Substring(0, 6) gives "Site12" and
        ' the folder becomes BugWinDir\Site12\.
        SampExtPos = InStr(Project, ".", CompareMethod.Text)

        ProjectPrefix = Project.Substring(0, SampExtPos - 1)
        BackupPath = BugWinDir & "\" & ProjectPrefix & "\"

        frmRecoverBakSamps.Label1.Text = "Backup Folder: " & BackupPath & Project

        CurrentlyOpenSampFile = ProjectPrefix & ".BKR"
        frmRecoverBakSamps.lblBackFile.Text = "Data backup file: " & BackupPath & CurrentlyOpenSampFile

        ' The copy is taken before the dialog opens, so the project file as it stands now sits
        ' beside the sample backups.
        FileCopy(BugWinDir & "\" & Project, BackupPath & CurrentlyOpenSampFile)


        ' Only the file names go into the list. The folder stays in BackupPath.
        For Each FoundBackupFile In Directory.GetFiles(BackupPath, "*.sam")
            frmRecoverBakSamps.CheckedListBox1.Items.Add(System.IO.Path.GetFileName(FoundBackupFile))
        Next


        frmRecoverBakSamps.ShowDialog()
        Exit Sub

ErrorHandler:
        ' Every failure in this method shows this same message, whichever step raised it.
        MsgBox("Error getting list of bugs from data file. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub BugWinUserForumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BugWinUserForumToolStripMenuItem.Click
        System.Diagnostics.Process.Start("www.userforum.example/forum.html")
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The combo is filled before the modal dialog opens, so it shows current samples.
        frmSortSamples.LoadSampleCombo()
        frmSortSamples.ShowDialog()
    End Sub

    Private Sub ExportToIODPDESCFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToIODPDESCFormatToolStripMenuItem.Click
        ' The same export dialog is also opened from ExportToIODPDESCFormatToolStripMenuItem1.
        frmBELDEZO_DESC_export.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rewrites the project file so each sample's "@" depth line takes the depth listed for its
    ''' BELDEZO sample ID in C:\BugWin\BELDEZO_DESC_Export.csv. Any runtime error jumps to the handler,
    ''' which only reports it.
    ''' </summary>
    Private Sub SynchronizeSampleIDWithDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SynchronizeSampleIDWithDatabaseToolStripMenuItem.Click
        On Error GoTo ErrorHandler

        Dim DESCRecString As String
        Dim SampID As String
        Dim CommaPosition As Integer
        Dim SampDataCounter As Integer
        Dim SampCounter As Integer
        Dim CommentCounter As Integer
        Dim RefSampCounter As Integer
        ' Indexes run 0 to 500, giving 501 samples. In FullSampleData each sample row has columns
        ' 0 to 300; column 0 holds the "@" depth line and the block's following lines go from
        ' column 1 on.
        Dim RefSampID(500) As String
        Dim RefSampDepth(500) As String
        Dim SampCommentNumLines As Integer
        Dim FullSampleData(500, 300) As String

        SampDataCounter = 0
        SampCommentNumLines = 0

        Dim DEscDatabase As StreamReader = New StreamReader(BugWinDir & "\BELDEZO_DESC_Export.csv")

        ' Each non-blank CSV line is split at its first comma. "A-12, 105.3" gives ID "A-12" and
        ' depth "105.3", because InStr is 1-based and Substring(0, pos - 1) takes the text before
        ' the comma.
        Do While DEscDatabase.Peek() <> -1
            DESCRecString = DEscDatabase.ReadLine()
            SampCommentNumLines = SampCommentNumLines + 1

            If Trim(DESCRecString) <> "" Then

                CommaPosition = InStr(DESCRecString, ",", CompareMethod.Binary)
                RefSampID(SampDataCounter) = Trim(DESCRecString.Substring(0, CommaPosition - 1))

                RefSampDepth(SampDataCounter) = Trim(Mid(DESCRecString, CommaPosition + 1))

                SampDataCounter = SampDataCounter + 1

            End If

        Loop

        DEscDatabase.Close()

        ' A copy of the project with ".bk2" appended is made before anything is rewritten.
        FileCopy(BugWinDir & "\" & Project, BugWinDir & "\" & Project & ".bk2")
        Dim CurrentSamp As StreamReader = New StreamReader(BugWinDir & "\" & Project)

        Dim TempSamp As StreamWriter = New StreamWriter(BugWinDir & "\Temp_BWD.txt")

        CommentCounter = 0
        ' Header lines are copied to the temp file unchanged, up to and including the first line
        ' starting with " @@@" (with a leading space), or at most 101 lines.
        Do
            DESCRecString = CurrentSamp.ReadLine()
            TempSamp.WriteLine(DESCRecString)


            If DESCRecString.StartsWith(" @@@") Then
                Exit Do
            End If

            CommentCounter = CommentCounter + 1
        Loop Until CommentCounter > 100

        CommentCounter = 1
        SampCounter = 0

        ' After the header, each line starting with "@" opens a block that is captured into one
        ' FullSampleData row. Blank lines outside blocks go straight to the temp file. Other
        ' non-blank lines outside blocks are not written.
        Do While CurrentSamp.Peek() <> -1
            DESCRecString = CurrentSamp.ReadLine


            If Trim(DESCRecString) <> "" Then

                If DESCRecString.Substring(0, 1) = "@" Then
                    FullSampleData(SampCounter, 0) = DESCRecString
                    ' The test looks at the line read on the previous pass, so the "..."
                    ' terminator is itself stored. For example, "@100", "BELDEZO SAMPLE ID: X",
                    ' "..." fill columns 0, 1 and 2.
                    Do While Trim(DESCRecString) <> "..."
                        DESCRecString = CurrentSamp.ReadLine()
                        FullSampleData(SampCounter, CommentCounter) = DESCRecString
                        CommentCounter = CommentCounter + 1
                    Loop
                    SampCounter = SampCounter + 1
                    CommentCounter = 1
                End If
            Else
                ' A blank line outside a block is copied at once, so the one after the marker
                ' keeps its place.
                TempSamp.WriteLine(DESCRecString)
            End If


        Loop

        CurrentSamp.Close()

        SampCounter = 0

        ' Every slot of every sample is scanned. When an ID line matches a CSV row, column 0
        ' becomes "@" plus that row's depth. If several CSV rows share the ID, the last one wins.
        Do
            CommentCounter = 0
            Do
                If Trim(FullSampleData(SampCounter, CommentCounter)) <> "" Then
                    ' "BELDEZO SAMPLE ID:" is 18 characters and is compared in upper case. The ID is
                    ' everything from character 19 on.
                    If UCase(Strings.Left(FullSampleData(SampCounter, CommentCounter), 18)) = "BELDEZO SAMPLE ID:" Then
                        ' Mid is 1-based, so the ID starts right after the colon. The Trim calls
                        ' below remove the space that usually follows it.
                        SampID = Mid(FullSampleData(SampCounter, CommentCounter), 19)

                        For RefSampCounter = 0 To SampDataCounter - 1

                            If Trim(SampID) = Trim(RefSampID(RefSampCounter)) Then
                                FullSampleData(SampCounter, 0) = "@" & RefSampDepth(RefSampCounter)
                            End If
                        Next

                    End If

                End If
                CommentCounter = CommentCounter + 1
            Loop Until CommentCounter > 300

            SampCounter = SampCounter + 1
        Loop Until SampCounter > 500

        SampCounter = 0

        ' Blocks are written after the header and any loose blank lines, in their original order.
        ' Empty or blank slots are skipped, so blank lines inside a block are dropped.
        Do
            CommentCounter = 0
            Do
                If Trim(FullSampleData(SampCounter, CommentCounter)) <> "" Then
                    TempSamp.WriteLine(FullSampleData(SampCounter, CommentCounter))
                End If
                CommentCounter = CommentCounter + 1
            Loop Until CommentCounter > 300

            SampCounter = SampCounter + 1
        Loop Until SampCounter > 500

        TempSamp.Close()
        ' The message appears before the temp file is copied over the project. The .bk2 copy
        ' remains as the previous version.
        MsgBox("Your data file has been synched with the BELDEZO database.  Sample depths have been updated.")

        FileCopy(BugWinDir & "\Temp_BWD.txt", BugWinDir & "\" & Project)

        Exit Sub

ErrorHandler:
        MsgBox("Error synching data file with BELDEZO database." & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub ExportToIODPDESCFormatToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToIODPDESCFormatToolStripMenuItem1.Click
        frmBELDEZO_DESC_export.ShowDialog()
    End Sub

    Private Sub mnuCountMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCountMinus1.Click
        Dim CurrentMastNum As Integer

        ' Counting needs an open sample, identified by a non-blank SampleID.
        If Trim(SampleID) = "" Then
            MsgBox("Can't count now, you're not in a sample.")
            Exit Sub
        End If

        ' The name comes from the first cell of the current Master Dictionary row and is matched
        ' against SpecName only, not Abbrev.
        Dummy = DataGridMastDict.Rows(CurrentMasterDictRow).Cells(0).Value

        For CurrentMastNum = 0 To NumInMast - 1

            If Trim(Dummy) = Trim(Fossil(CurrentMastNum).SpecName) Then
                Fossil(CurrentMastNum).BugCount = Fossil(CurrentMastNum).BugCount - 1
                UpdateDataGridCurrentSamp()
                BackUpSample()
                lblCurrentBug.Text = CurrentlySelectedBug
                lblCurrentBugNumber.Text = CurrentMastNum + 1
                lblCurrentBugCount.Text = Fossil(CurrentMastNum).BugCount
                ' Exiting here means the two lines after the loop run only when no entry matched.
                ' In that case the flag is cleared and the mini dictionary is reloaded.
                Exit Sub
            End If

        Next

        MasterDictHasChanged = False
        Call LoadMiniDict()

    End Sub

    Private Sub EditThisBugNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditThisBugNameToolStripMenuItem.Click
        Dim CurrentMastNum As Integer

        On Error GoTo ErrorHandler

        ' Unlike ProcessSpecComment, both sides are trimmed here before comparing.
        If CurrentAbbrev <> "" Then
            For CurrentMastNum = 0 To NumInMast - 1
                If Trim(CurrentAbbrev) = Trim(Fossil(CurrentMastNum).Abbrev) Or Trim(CurrentAbbrev) = Trim(Fossil(CurrentMastNum).SpecName) Then
                    CurrentlySelectedBug = Trim(Fossil(CurrentMastNum).SpecName)
                    Exit For
                End If
            Next CurrentMastNum

        End If

        ' After a full loop with no match, CurrentMastNum equals NumInMast. When CurrentAbbrev is
        ' empty the loop never runs and it stays 0. Either way there is no entry to edit.
        CurrentMasterDictRow = CurrentMastNum
        If CurrentAbbrev = "" Or CurrentMastNum = NumInMast Then
            Exit Sub
        End If
        ' The edit form receives the 1-based number and the trimmed name, abbreviation and TypeID
        ' of the matched entry before it opens modally.
        frmMiniDicEditBug.lblMasterDictNum.Text = CurrentMastNum + 1
        frmMiniDicEditBug.txtFullMasterName.Text = Trim(Fossil(CurrentMastNum).SpecName)
        frmMiniDicEditBug.txtBugAbbrev.Text = Trim(Fossil(CurrentMastNum).Abbrev)
        frmMiniDicEditBug.txt10DigitCode.Text = Trim(Fossil(CurrentMastNum).TypeID)
        frmMiniDicEditBug.ShowDialog()

        Exit Sub
ErrorHandler:
        MsgBox("Error Editing Bug Name." & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub DataGridMastDict_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridMastDict.Sorted
        ' Each sort of the grid applies the dictionary edits at once, with none of the Yes/No
        ' prompt used by the species-comment handlers.
        Call ApplyMastDictChanges()
    End Sub

    ''' <summary>
    ''' Shows only the sample-attributes group and hides the other groups and the sample and font
    ''' buttons.
    ''' </summary>
    Private Sub toolbutSampleAttribs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbutSampleAttribs.Click
        grpCurrentSample.Visible = False
        grpSampleAttributes.Visible = True
        grpBugWinEditor.Visible = False
        grpMasterDict.Visible = False
        butSearchMaster.Visible = False
        txtSearchMaster.Visible = False
        butSaveCurrentSample.Visible = False
        butNewSample.Visible = False
        butDecreaseFont.Visible = False
        butIncreaseFont.Visible = False

        ' The group fills Panel2, leaving 10 pixels at each side and 50 at the bottom. It sits 2
        ' pixels below the sample toolstrip.
        grpSampleAttributes.Height = SplitContainer1.Panel2.Height - 50
        grpSampleAttributes.Width = SplitContainer1.Panel2.Width - 20
        grpSampleAttributes.Left = 10
        grpSampleAttributes.Top = SplitContainer1.Panel2.Top + ToolStripCurrentSample.Height + 2

    End Sub

    Private Sub grpSampleAttributes_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpSampleAttributes.MouseHover
        ' Keeps an open new-sample form from being hidden behind this form.
        If frmNewSample.Visible = True Then
            frmNewSample.BringToFront()
        End If

        If AutoExpand = True Then
            ' Me.Width / 2 is a Double that is rounded to even when assigned. A width of 1001
            ' gives 500 and 1003 gives 502.
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub txtAge_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAge.MouseDoubleClick
        ' Double-clicking Age, Zone or Ma opens the same comments dialog modally.
        frmBiostratComments.ShowDialog()
    End Sub

    Private Sub txtAge_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAge.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If
    End Sub
    Private Sub txtAge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAge.TextChanged
        ' Each biostratigraphy TextChanged handler stores the trimmed text in its module variable
        ' and copies it into the matching field of frmBiostratComments. The mirrored field
        ' therefore gets the trimmed value on every keystroke.
        Age = Trim(txtAge.Text)

        frmBiostratComments.txtAge.Text = Age
    End Sub
    Private Sub txtZone_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtZone.MouseDoubleClick
        frmBiostratComments.ShowDialog()
    End Sub


    Private Sub txtZone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZone.TextChanged
        Zone = Trim(txtZone.Text)

        frmBiostratComments.txtZone.Text = Zone

    End Sub
    Private Sub txtEvent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEvent.TextChanged
        ' Event has a TextChanged handler but no double-click handler here.
        BioEvent = Trim(txtEvent.Text)

        frmBiostratComments.txtEvent.Text = BioEvent
    End Sub

    Private Sub txtMa_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMa.MouseDoubleClick
        frmBiostratComments.ShowDialog()
    End Sub


    Private Sub txtMa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMa.TextChanged
        Ma = Trim(txtMa.Text)

        frmBiostratComments.txtMa.Text = Ma
    End Sub

    ''' <summary>
    ''' This declaration has no Handles clause, so it is not attached to any control by this code.
    ''' </summary>
    Private Sub toolbutSpeakBugs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmSpeakBug.Show()
    End Sub

    ''' <summary>
    ''' No Handles clause, so this declaration attaches to no event.
    ''' </summary>
    Private Sub Form1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        If frmNewSample.Visible = True Then
            frmNewSample.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' This and the following hover handlers all do the same thing: when AutoExpand is on, the
    ''' splitter moves to half the form width.
    ''' </summary>
    Private Sub txtBiostrat_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBiostrat.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If
    End Sub

    Private Sub Label3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If
    End Sub

    Private Sub Label1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If
    End Sub

    Private Sub txtSecondaryComment_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSecondaryComment.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub Label10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub Label2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub txtBathymetry_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBathymetry.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub Label4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub txtSampleLith_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSampleLith.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub Label9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub txtAccessLith_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccessLith.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub Label6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub lblFootnotes_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFootnotes.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub

    Private Sub dgvFootnotes_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvFootnotes.MouseHover
        If AutoExpand = True Then
            SplitContainer1.SplitterDistance = Me.Width / 2
        End If

    End Sub



    Private Sub toolbutSpeakBug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbutSpeakBug.Click
        ' The speech form is shown modelessly, the toolbar buttons swap, and SpeechRecogRunning is
        ' set.
        frmSpeakBug.Show()
        toolbutSpeakBug.Visible = False
        toolbutSpeechOn.Visible = True
        SpeechRecogRunning = True
    End Sub

    Private Sub toolbutSpeechOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbutSpeechOn.Click
        ' Turning speech off only swaps the buttons back and clears the flag. frmSpeakBug is not
        ' closed here.
        toolbutSpeakBug.Visible = True
        toolbutSpeechOn.Visible = False
        SpeechRecogRunning = False
    End Sub

    Private Sub ProjectSummaryExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectSummaryExcelToolStripMenuItem.Click
        frmXL_Summary.ShowDialog()
    End Sub

    Private Sub CombineSplitForamSamplesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombineSplitForamSamplesToolStripMenuItem.Click
        Call CombineSplitSamples()
    End Sub
End Class
