' Runs the main form's project and sample workflow: choosing or creating a project, starting,
' opening and closing samples, and redrawing the current-sample count grid. Shared form-level
' state ties these steps together. SampleID marks an open sample, and each handler that would
' switch project or sample either refuses or saves first while it is non-empty. NewSample resets
' the per-sample counters, flags and arrays that UpdateDataGridCurrentSamp later reads, together
' with the Fossil records, to build the grid and the running total. Project names are split at
' their first dot to give ProjectPrefix.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '################################ SET UP STUFF ########################################

#Region "set up stuff"
    
    ''' <summary>
    ''' Shows the setup form modally, so the caller waits until it is closed.
    ''' </summary>
    Sub RunSetup() 'call the setup form when the set up button is clicked
        frmSetup.ShowDialog()
    End Sub


    Private Sub butNewSample_Click(sender As Object, e As EventArgs) Handles butNewSample.Click
        NewSample()
    End Sub

#End Region
    '---------------------------------------NewSample------------------------------
    Sub NewSample()
        'First save any open sample
        If SampleID <> "" Then
            ' An open sample is saved and closed before any per-sample state below is reset, so
            ' its data is not lost.
            CloseSaveCurrentSample()
        End If

        'then
        MinuteCount = 0
        ' Resets the sample timer counters and blanks the timer label for the new sample.
        SecondCount = 0
        Me.statlblTimer.Text = " "

        'then clear old sample related stuff
        frmBathymetry.ClearBathButtons() 'clear old bath stuff
        frmBathymetry.txtCustBathNum.Text = ""
        frmBathymetry.txtCustBathDescription.Text = ""
        Me.txtSampleLith.Text = ""
        Me.txtAccessLith.Text = ""
        ' Re-arms the one-time total-count beep in UpdateDataGridCurrentSamp for the new sample.
        HasBeepedForTotal = False

        'Then clear the old impfirstocc() and signif recc() arrays
        System.Array.Clear(ImpFirstOcc, 0, ImpFirstOcc.Length)
        ' Array.Clear sets every entry to Nothing; Trim of Nothing gives "", so the grid loops
        ' stop at the first cleared slot.
        System.Array.Clear(SignifReocc, 0, SignifReocc.Length)

        'first get the last sample, do this here in case they specify "preexisting sample" below
        If File.Exists(BugWinDir & "\LastSample.txt") Then
            Dim FReader As New StreamReader(BugWinDir & "\LastSample.txt")
            ' Only the first line of the file is used; if the file is missing, LastSample keeps
            ' its current value.
            LastSample = FReader.ReadLine()
            FReader.Close()
        End If

        Dim SampBreak As Integer
        Dim LastSampleBase As String
        Dim LastSampleCounter As String

        'then pop the form
        SampBreak = InStr(LastSample, "-")
        ' With no dash the sample is a single depth, so the suggestion is that depth plus
        ' ExamInterval, e.g. "100" with ExamInterval 30 gives "130".
        If SampBreak = 0 Then
            frmNewSample.txtNewSample.Text = Val(LastSample) + Val(ExamInterval)
        Else
            LastSampleBase = LastSample.Substring(0, SampBreak - 1)
            LastSampleCounter = Mid(LastSample, SampBreak + 1)
            ' A ranged sample keeps its range form: for "100-110", ExamInterval 30 and
            ' SampInterval 10, the base is "100" and the suggestion becomes "130-140"; the width
            ' comes from SampInterval, not from the old upper value.
            frmNewSample.txtNewSample.Text = (Val(LastSampleBase) + Val(ExamInterval)) & "-" & (Val(LastSampleBase) + Val(ExamInterval) + Val(SampInterval))
        End If

        frmNewSample.txtLastSample.Text = LastSample
        ' Shown non-modally, so NewSample returns before the user confirms the new sample.
        frmNewSample.Show()
    End Sub
    '----------------------------------cboProjects_SelectedIndexChanged------------------------------
    Private Sub cboProjects_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboProjects.SelectedIndexChanged
        'first check if sample running
        If SampleID <> "" Then
            MsgBox("You have a sample open.  Close the sample before changing Projects.")
            ' Puts the combo text back to the current project so the display matches the project
            ' still loaded.
            cboProjects.Text = Project
        Else
            'if not, load the new project   

            Project = cboProjects.Text
            Dim ProjBreak As Integer
            'set the projectprefix
            ProjBreak = InStr(Project, ".")
            ' The prefix is the text before the first dot, e.g. "ABC.prj" gives "ABC".
            ProjectPrefix = Project.Substring(0, ProjBreak - 1)
            ReadBELDEZOHeader()
            LoadSampleCombo()
            Me.statlblProject.Text = "Project: " & Project

            ' The header and sample list are loaded before the defaults are saved, so the newly
            ' chosen project is what gets stored.
            SaveDefaults()
        End If
    End Sub

    '----------------------------------ts1butCloseSaveCurrentSample------------------------------

    Private Sub ts1butCloseSaveCurrentSample_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ts1butCloseSaveCurrentSample.Click
        ' The close button sets this flag True and the new-sample button sets it False, so the
        ' final view can be reached from either path with the intent recorded.
        SaveAndQuitSampleMode = True
        If ShowFinalSampleView Then
            FinalSampleView_Cancel = False
            FinalSampleView()
        Else
            CloseSaveCurrentSample()
        End If

    End Sub


    '----------------------------------ts1butNewSample------------------------------
    Private Sub ts1butNewSample_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ts1butNewSample.Click
        SaveAndQuitSampleMode = False
        ' The final view is offered only when a sample is actually open; otherwise a new sample
        ' starts straight away.
        If ShowFinalSampleView And Trim(SampleID) <> "" Then
            FinalSampleView_Cancel = False
            FinalSampleView()
        Else
            NewSample()
        End If

    End Sub
    '------------------------------------UpdateCurrentSampGrid----------------------------------
    Sub UpdateDataGridCurrentSamp()
        Dim i, j As Integer
        Dim TotalInSamp As Long
        Dim PercentTotal As Single

        TotalInSamp = 0

        ' Any runtime error while clearing or filling the grid jumps to the handler, which reports
        ' it and leaves the grid partly drawn.
        On Error GoTo ErrorHandler
        'clear the current grid
        For i = 0 To 199
            DataGridCurrentSamp.Rows(i).Cells(0).Value = ""
            DataGridCurrentSamp.Rows(i).Cells(1).Value = ""
            DataGridCurrentSamp.Rows(i).Cells(2).Value = ""
            DataGridCurrentSamp.Rows(i).Cells(3).Value = ""
            DataGridCurrentSamp.Rows(i).DefaultCellStyle.BackColor = Color.White
        Next

        'then put the first occurances in the grid
        j = 0  'DataGridCurrentSamp row indicator
        i = 0  'impfirstocc array indicator
        ' Up to 20 important first occurrences are listed at the top, stopping at the first blank
        ' entry; j carries on into the next two sections, so rows stack in order.
        Do Until i > 19
            If Trim(ImpFirstOcc(i)) = "" Then Exit Do
            DataGridCurrentSamp.Rows(j).Cells(1).Value = ImpFirstOcc(i)
            DataGridCurrentSamp.Rows(j).Cells(3).Value = "Imp1st"
            j += 1
            i = i + 1
        Loop

        'now do shiftout stuff
        i = 0
        ' Significant reoccurrences follow directly below the first occurrences, with the same
        ' 20-entry cap and blank-entry stop.
        Do Until i > 19
            If Trim(SignifReocc(i)) = "" Then Exit Do
            DataGridCurrentSamp.Rows(j).Cells(1).Value = SignifReocc(i)
            DataGridCurrentSamp.Rows(j).Cells(3).Value = "SigReoc"
            j += 1
            i = i + 1
        Loop

        'loops through, ignoring rows with no bugs (az>0)
        For i = 0 To NumInMast - 1   'changed from 1 on 6/27

            ' Only species with a count above zero get a row, so the grid stays compact.
            If Fossil(i).BugCount > 0 Then 'ignore this if there are no bugs
                ' The first two characters of TypeID decide whether the count adds to the total:
                ' "01..." gives Val 1 and is counted, while "00..." gives 0 and is not.
                If Val(Fossil(i).TypeID.Substring(0, 2)) <> 0 Then 'this adds to the total intersample count if its an intersample count
                    TotalInSamp = TotalInSamp + Fossil(i).BugCount
                End If
                ' Highlights the most recently selected species; names are trimmed on both sides
                ' so padding does not break the match.
                If Trim(Fossil(i).SpecName) = Trim(CurrentlySelectedBug) Then 'color the row of the active (last selected) bug
                    DataGridCurrentSamp.Rows(j).DefaultCellStyle.BackColor = Color.Pink
                End If
                DataGridCurrentSamp.Rows(j).Cells(0).Value = Fossil(i).BugCount
                DataGridCurrentSamp.Rows(j).Cells(1).Value = Fossil(i).SpecName
                DataGridCurrentSamp.Rows(j).Cells(2).Value = Fossil(i).BugRelAbund
                DataGridCurrentSamp.Rows(j).Cells(3).Value = Trim(Fossil(i).TypeID)
                j = j + 1
            End If
        Next i
        Me.statlblTotAbund.Text = "Total: " & Str(TotalInSamp)
        ' The set total beeps once per sample, when the count first reaches it.
        If BeepTotAbund > 0 And TotalInSamp >= BeepTotAbund And Not HasBeepedForTotal Then
            Beep()
            HasBeepedForTotal = True
        End If
        Exit Sub
ErrorHandler:
        MsgBox("Error updating Current Sample Grid. " & Err.Number & " - " & Err.Description)
    End Sub

    Sub NewProject()
        frmNewProject.cmbOffCountry.Items.Clear() 'populate off country
        Dim StuffInPopList As Integer
        ' Each list is filled from its own text file, skipping blank lines, and then preset to the
        ' file's last entry; if a file is missing, its combo stays empty.
        If File.Exists(BugWinDir & "\Country.fil") Then
            Dim FReader As New StreamReader(BugWinDir & "\Country.fil")
            While FReader.Peek <> -1
                Dummy = FReader.ReadLine()
                If Trim(Dummy) <> "" Then frmNewProject.cmbOffCountry.Items.Add(Dummy)
            End While
            FReader.Close()
            StuffInPopList = frmNewProject.cmbOffCountry.Items.Count
            frmNewProject.cmbOffCountry.Text = frmNewProject.cmbOffCountry.Items(StuffInPopList - 1)
        End If

        frmNewProject.cmbArea.Items.Clear() 'area
        If File.Exists(BugWinDir & "\Area.fil") Then 'area
            Dim FReader As New StreamReader(BugWinDir & "\Area.fil")
            While FReader.Peek <> -1
                Dummy = FReader.ReadLine()

                If Trim(Dummy) <> "" Then frmNewProject.cmbArea.Items.Add(Dummy)
            End While
            FReader.Close()
            StuffInPopList = frmNewProject.cmbArea.Items.Count
            frmNewProject.cmbArea.Text = frmNewProject.cmbArea.Items(StuffInPopList - 1)
        End If

        frmNewProject.cmbOffOperator.Items.Clear() 'the operator
        If File.Exists(BugWinDir & "\Operators.fil") Then
            Dim FReader As New StreamReader(BugWinDir & "\Operators.fil")

            While FReader.Peek <> -1
                Dummy = FReader.ReadLine()

                If Trim(Dummy) <> "" Then frmNewProject.cmbOffOperator.Items.Add(Dummy)
            End While
            FReader.Close()
            StuffInPopList = frmNewProject.cmbOffOperator.Items.Count
            frmNewProject.cmbOffOperator.Text = frmNewProject.cmbOffOperator.Items(StuffInPopList - 1)
        End If

        frmNewProject.cmbOnCountry.Items.Clear() 'populate onsite on country
        ' Country.fil is read a second time so the onsite combo gets its own independent copy of
        ' the list.
        If File.Exists(BugWinDir & "\Country.fil") Then
            Dim FReader As New StreamReader(BugWinDir & "\Country.fil")


            While FReader.Peek <> -1
                Dummy = FReader.ReadLine()
                If Trim(Dummy) <> "" Then frmNewProject.cmbOnCountry.Items.Add(Dummy)
            End While
            FReader.Close()
            StuffInPopList = frmNewProject.cmbOnCountry.Items.Count
            frmNewProject.cmbOnCountry.Text = frmNewProject.cmbOnCountry.Items(StuffInPopList - 1)
        End If

        frmNewProject.cmbOnOperator.Items.Clear() 'OnOperator
        If File.Exists(BugWinDir & "\Operators.fil") Then
            Dim FReader As New StreamReader(BugWinDir & "\Operators.fil")


            While FReader.Peek <> -1
                Dummy = FReader.ReadLine()

                If Trim(Dummy) <> "" Then frmNewProject.cmbOnOperator.Items.Add(Dummy)
            End While
            FReader.Close()
            StuffInPopList = frmNewProject.cmbOnOperator.Items.Count
            frmNewProject.cmbOnOperator.Text = frmNewProject.cmbOnOperator.Items(StuffInPopList - 1)
        End If

        ' The off-site and onsite person and company fields both start from the same saved
        ' defaults.
        frmNewProject.txtOnPaleontologist.Text = Paleontologist 'onsite persons
        frmNewProject.txtPaleontologist.Text = Paleontologist

        frmNewProject.txtPaleoCompany.Text = PaleoCompany
        frmNewProject.txtOnPaleoCompany.Text = PaleoCompany

        Dim daty As Date 'date defaults to today
        daty = Date.Today
        frmNewProject.txtOnDateStarted.Text = daty
        frmNewProject.txtOffDateStarted.Text = daty

        ' BELDEZO clients start on the third tab; all others start on the first.
        If ClientType = "BELDEZO" Then
            ' TabControl indices are zero-based, so 2 is the third tab.
            frmNewProject.TabControl1.SelectedIndex = 2
        Else
            frmNewProject.TabControl1.SelectedIndex = 0
        End If

        frmNewProject.ShowDialog()
        ' The dialog is disposed after it closes, so each call works on a fresh instance of the
        ' new-project form.
        frmNewProject.Dispose()

        'set the project prefix
        Dim ProjBreak As Integer
        ProjBreak = InStr(Project, ".")
        ' The prefix is taken from Project as it stands after the dialog, e.g. "ABC.prj" gives the
        ' backup folder BugWinDir\ABC\; CreateDirectory does nothing if the folder already exists.
        ProjectPrefix = Project.Substring(0, ProjBreak - 1)
        BackupPath = BugWinDir & "\" & ProjectPrefix & "\"
        System.IO.Directory.CreateDirectory(BackupPath)
        ' Clears the sample list so no samples from the previous project remain.
        cboSamples.Items.Clear()

    End Sub

    '-----------------------------------------------------cboSamples---------------------------------------------------
    Private Sub cboSamples_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboSamples.DropDown
        ' Reloads the list each time it drops down, so samples saved since the last load appear.
        LoadSampleCombo()
    End Sub


    Private Sub cboSamples_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSamples.SelectedIndexChanged
        On Error GoTo ErrorHandler
        If Trim(SampleID) <> "" Then
            MsgBox("You are currently working in a sample. Please close this sample before re-opening and existing sample.")
            ' Restores the displayed text to the open sample rather than the item just picked.
            cboSamples.Text = SampleID
        Else
            SavePreExistingSample = True
            ' Records the chosen sample and marks it as pre-existing before OpenExistingSample
            ' runs, which reads this state.
            CBO_Samp = cboSamples.SelectedItem
            OpenExistingSample()
        End If
        Exit Sub
ErrorHandler:
        MsgBox("Error getting existing sample from pop down list. " & Err.Number & " - " & Err.Description)

    End Sub

End Class
