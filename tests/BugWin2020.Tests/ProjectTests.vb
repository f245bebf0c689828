''' <summary>
''' Covers project-level commands: setup defaults, the about box, new projects, opening and saving
''' projects, and exit. The setup and exit tests rely on default.fil in the data folder. Values
''' written in one session are checked after Restart and a fresh Start, and closing the main window
''' writes the file again. Dialog answers given through AnswerFileDialog and AnswerMessage are
''' queued before the click that raises them.
''' </summary>
Public Class ProjectTests

    <Fact>
    Public Sub SetupIsSavedAndReadBackAtTheNextStart()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        WhenShown("frmSetup", Sub(F)
                                  Dim Setup = CType(F, frmSetup)
                                  Setup.txtPaleontologist.Text = "A. Tester"
                                  Setup.txtSampleType4.Text = "Piston Core"
                                  Setup.txtSampSize3.Text = "100 g"
                                  Setup.txtLith10.Text = "Chert"
                                  ' Row 4 gets a name, three numbers and a code; default.fil
                                  ' stores each of the five as a 14-character column, as asserted
                                  ' below.
                                  Setup.dgvSetupTaxAbunds.Rows(4).SetValues("Present", 2, 1, 1, "P")
                                  Setup.txtBeepTotAbund.Text = "50"
                                  Setup.chkIncludeTimeStamp.Checked = True
                                  Setup.butOK_SaveDefaults.PerformClick()
                              End Sub)
        Run(Sub() Main.SetupToolStripMenuItem.PerformClick())
        Assert.Contains("A. Tester", Lines("default.fil"))
        Assert.Contains("Present       2             1             1             P             ", Lines("default.fil"))

        ' Restart and a new Start prove the values come back from default.fil, not from the forms
        ' left open.
        Restart()
        Main = Start()
        Run(Sub()
                Assert.Equal("A. Tester", BugWin_2020.My.MyProject.Forms.frmSetup.txtPaleontologist.Text)
                ' The lithology names reach frmLithology's labels, not only the setup text box.
                Assert.Equal("Chert", BugWin_2020.My.MyProject.Forms.frmLithology.lblLith10.Text)
                Assert.Equal("Present", Trim(Module1.TaxRelAbund(4)))
                Assert.Equal(50, Module1.BeepTotAbund)
                Assert.True(Module1.IncludeTimeStampinData)
                ' The sample types and sizes entered in setup are offered as choices in the new
                ' sample form.
                Main.ts1butNewSample.PerformClick()
                Dim NewSample = BugWin_2020.My.MyProject.Forms.frmNewSample
                Assert.Contains("Piston Core", NewSample.cboSampleTypes.Items.Cast(Of String))
                Assert.Contains("100 g", NewSample.cboSampleSize.Items.Cast(Of String))
                NewSample.cmdCancel.PerformClick()
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsNameAndVersion()
        NewDataFolder()
        Dim Main = Start()
        Dim Shown As String = ""
        WhenShown("frmAboutBox1", Sub(F)
                                      Shown = CType(F, frmAboutBox1).lblProductName.Text & " " & CType(F, frmAboutBox1).lblVersion.Text
                                      CType(F, frmAboutBox1).OKButton.PerformClick()
                                  End Sub)
        Run(Sub() Main.AboutToolStripMenuItem.PerformClick())
        Assert.Equal("BugWin2020 Version 1.0.0.0", Shown)
    End Sub

    <Fact>
    Public Sub NewProjectWritesItsHeaderAndKeepsTheLists()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        WhenShown("frmNewProject", Sub(F)
                                       Dim P = CType(F, frmNewProject)
                                       P.txtProjectName.Text = "Test Well"
                                       P.txtProspect.Text = "Big Prospect"
                                       P.cmbOffCountry.Text = "Norway"
                                       P.cmdAddCountry.PerformClick()
                                       P.cmbArea.Text = "North Sea"
                                       P.cmdAddArea.PerformClick()
                                       P.cmbOffOperator.Text = "Acme"
                                       P.cmdAddOperator.PerformClick()
                                       P.butOK.PerformClick()
                                   End Sub)
        Run(Sub() Main.mnubutNewProject.PerformClick())
        Dim Header = Lines("Test Well.BWD")
        Assert.Equal("Prospect:         Big Prospect", Header(1))
        Assert.Contains("Country:          Norway", Header)
        Assert.Contains("Area:             North Sea", Header)
        Assert.Contains("Operator:         Acme", Header)
        Assert.Equal(" @@@@@ Start Sample Data", Header(Header.Length - 2))
        ' The new project becomes current both in the combo box and in Module1.Project.
        Run(Sub() Assert.Equal("Test Well.BWD", Main.cboProjects.Text))
        Assert.Equal("Test Well.BWD", Module1.Project)

        Dim Offered As String() = Nothing
        WhenShown("frmNewProject", Sub(F)
                                       Dim P = CType(F, frmNewProject)
                                       ' The country and operator added through the offshore boxes
                                       ' also show in the onshore combos, while the prospect and
                                       ' project name start empty.
                                       Offered = {P.cmbOffCountry.Text, P.cmbArea.Text, P.cmbOffOperator.Text, P.cmbOnCountry.Text, P.cmbOnOperator.Text, P.txtProspect.Text, P.txtProjectName.Text}
                                       P.butCancel.PerformClick()
                                   End Sub)
        Run(Sub() Main.mnubutNewProject.PerformClick())
        ' The lists are offered again; what was typed for the last project is not.
        Assert.Equal({"Norway", "North Sea", "Acme", "Norway", "Acme", "", ""}, Offered)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub OpenProjectListsItsSamplesAndSaveAsCopiesIt()
        Dim Folder = NewDataFolder()
        ' A minimal project: version line, start marker, and two samples, 500 and 510, each with a
        ' zero total.
        File.WriteAllLines(Path.Combine(Folder, "Other.BWD"), {"BUGWARE VER:    1.0.0.0", " ", " @@@@@ Start Sample Data", " ", "@500", "Total Abundance:                           [    0]", "...", "@510", "Total Abundance:                           [    0]", "..."})
        Dim Main = Start()
        AnswerFileDialog(Path.Combine(Folder, "Other.BWD"))
        Run(Sub()
                Main.mnuOpenProject.PerformClick()
                Assert.Equal({"500", "510"}, Main.cboSamples.Items.Cast(Of String).ToArray())
                Assert.Equal("Project: Other.BWD", Main.statlblProject.Text)
            End Sub)

        ' The dialog answer names the copy; the two files are then compared line for line.
        AnswerFileDialog(Path.Combine(Folder, "Copy of Other.bwd"))
        Run(Sub() Main.mnuSaveProjectAs.PerformClick())
        Assert.Equal(Lines("Other.BWD"), Lines("Copy of Other.bwd"))

        ' Saved as itself, the project is left as it is.
        Dim Before = Lines("Other.BWD")
        AnswerFileDialog(Path.Combine(Folder, "Other.BWD"))
        ' OK answers the message this save raises; that message is cleared after the check.
        AnswerMessage("OK")
        Run(Sub() Main.mnuSaveProjectAs.PerformClick())
        Assert.Equal(Before, Lines("Other.BWD"))
        Messages.Clear()

        ' With a sample open, another project is not opened.
        Run(Sub()
                ' Selecting a sample opens it, so the project change that follows is refused.
                Main.cboSamples.SelectedItem = "500"
                Main.mnuOpenProject.PerformClick()
            End Sub)
        Assert.Equal({"You have a sample open.  Close the sample before changing Projects."}, Messages)
        Assert.Equal("Other.BWD", Module1.Project)
        Messages.Clear()
        AnswerMessage("Yes")
        ' Abort is triggered by raising MouseUp directly; the queued Yes answers its confirmation.
        Run(Sub() Raise(Main.mnuAbortCurrentSample, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Messages.Clear()

        Run(Sub()
                Main.cboProjects.SelectedItem = "Crazy Cat MC 999 TX1 ST2.bwd"
                ' Choosing a project from the list reloads the sample list, here with the main
                ' project's 1000 and 1030.
                Assert.Equal({"1000", "1030"}, Main.cboSamples.Items.Cast(Of String).ToArray())
            End Sub)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Exit is refused while a sample is open; closing the window saves the defaults.</summary>
    <Fact>
    Public Sub ExitIsRefusedWithASampleOpenAndClosingSavesTheDefaults()
        Dim Folder = NewDataFolder()
        Dim Main = Start()
        Run(Sub()
                Main.cboSamples.SelectedItem = "1000"
                Raise(Main.mnuExit, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            End Sub)
        ' The refusal message is waited for rather than checked at once.
        WaitFor(Function() Messages.Count > 0)
        Assert.Equal({"There is a sample open!  Please close the sample before exiting BugWin."}, Messages)
        ' The sample stays open after the refusal.
        Assert.Equal("1000", Module1.SampleID)

        ' Deleting default.fil first means its contents below can only come from closing the
        ' window.
        File.Delete(Path.Combine(Folder, "default.fil"))
        AnswerMessage("Yes")
        Run(Sub()
                Raise(Main.mnuAbortCurrentSample, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                Main.Close()
            End Sub)
        Assert.Contains("[Current Project]", Lines("default.fil"))
        Assert.Contains("Crazy Cat MC 999 TX1 ST2.bwd", Lines("default.fil"))
    End Sub
End Class
