Imports System.Net
Imports System.Net.Sockets

Public Class BeldezoTests
    Implements IDisposable
    ''' <summary>
    ''' Expedition, site, hole and fossil type joined by spaces, as the first test enters them, so
    ''' frmNewProject creates this name and the other tests write a file under it.
    ''' </summary>
    Const Project = "379 U1532 A NANNO.BWD"
    ''' <summary>
    ''' Stays Nothing in tests that never call StartLims, hence the null-conditional Kill in
    ''' Dispose.
    ''' </summary>
    Private Lims As Process

    ''' <summary>
    ''' The LIMS stand-in on a free port of this machine, serving the samples of a data file
    ''' written here; the program reaches it through http_proxy, as a user's run does.
    ''' </summary>
    Private Sub StartLims()
        ' A new file name for each call, so runs never share or reuse a data file.
        Dim Data = Path.Combine(Path.GetTempPath(), "lims-" & Guid.NewGuid.ToString("N") & ".csv")
        File.WriteAllLines(Data, {"expedition,sample type,sample ID,top [cm],bottom [cm],top [m],bottom [m]",
                                  "379,TPCK,379-U1532A-1H-1-W 10/11-NANNO,10,11,0.1,0.11",
                                  "379,TPCK,379-U1532A-1H-2-W 20/21-NANNO,20,21,1.7,1.71",
                                  "379,TPCK,379-U1532A-2H-CC-PAL-FORAM,0,5,9.55,9.6",
                                  "379,TPCK,379-U1532B-1H-1-W 30/31-NANNO,30,31,0.3,0.31",
                                  "379,OTHR,379-U1532A-1H-3-W 5/6-NANNO,5,6,3.05,3.06",
                                  "380,TPCK,380-U1532A-1H-1-W 10/11-NANNO,10,11,0.1,0.11"})
        Dim Free As New TcpListener(IPAddress.Loopback, 0)
        Free.Start()
        Dim Port = CType(Free.LocalEndpoint, IPEndPoint).Port
        Free.Stop()
        Dim Server = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/bin/LimsStandIn.exe"))
        Lims = Process.Start(New ProcessStartInfo("mono", """" & Server & """ """ & Data & """ " & Port) With {.UseShellExecute = False})
        ' Set in this test process, where the program also runs, since the tests read Module1
        ' directly.
        Environment.SetEnvironmentVariable("http_proxy", "http://localhost:" & Port)
        WaitFor(Function()
                    Try
                        Using Client As New TcpClient("localhost", Port)
                            Return True
                        End Using
                    Catch
                        Return False
                    End Try
                End Function)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Lims?.Kill()
    End Sub

    ''' <summary>Sets the client type to BELDEZO in Setup and starts the program again; a project file given is then written and opened.</summary>
    Private Shared Function StartBeldezo(Optional ByVal ProjectLines As String() = Nothing) As Form1
        NewDataFolder()
        Dim Main = Start()
        ' Registered before the Setup click below, which is what opens frmSetup.
        WhenShown("frmSetup", Sub(F)
                                  CType(F, frmSetup).optClientTypeBELDEZO.Checked = True
                                  CType(F, frmSetup).butOK_SaveDefaults.PerformClick()
                              End Sub)
        Run(Sub() Main.SetupToolStripMenuItem.PerformClick())
        Restart()
        ' Written between the two starts, so the file already exists when the second start runs
        ' and Open Project looks for it.
        If ProjectLines IsNot Nothing Then File.WriteAllLines(Path.Combine(Module1.BugWinDir, Project), ProjectLines)
        Main = Start()
        If ProjectLines Is Nothing Then Return Main
        ' Queued before the Open Project click, whose file dialog takes this path.
        AnswerFileDialog(Path.Combine(Module1.BugWinDir, Project))
        Run(Sub() Main.mnuOpenProject.PerformClick())
        Return Main
    End Function

    Private Shared Function Fixture() As String()
        ' The fixture holds two samples, @1.7-1.71 and @9.55-9.6, which the tests below read back
        ' and export.
        Return File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "Beldezo.BWD"))
    End Function

    <Fact>
    Public Sub SampleChosenFromTheLimsIsCountedSavedAndReadBack()
        StartLims()
        Dim Main = StartBeldezo()
        WhenShown("frmNewProject", Sub(F)
                                       Dim P = CType(F, frmNewProject)
                                       P.txtBELDEZO_Expedition.Text = "379"
                                       P.txt_BELDEZO_Site.Text = "U1532"
                                       P.txt_BELDEZO_Hole.Text = "A"
                                       P.cboBELDEZO_FossilType.SelectedItem = "NANNO"
                                       P.butOK.PerformClick()
                                   End Sub)
        Run(Sub() Main.mnubutNewProject.PerformClick())
        ' The three lines after the file's first line hold expedition, site and hole, padded so
        ' the values line up.
        Assert.Equal({"BELDEZO Expedition:  379", "BELDEZO Site:        U1532", "BELDEZO Hole:        A"}, Lines(Project).Skip(1).Take(3))

        Run(Sub()
                Main.ts1butNewSample.PerformClick()
                ' The default instance, the one the New Sample button just showed.
                Dim NewSample = BugWin_2020.My.MyProject.Forms.frmNewSample
                Assert.Equal("379-U1532-A", NewSample.lblExpedSiteHole.Text)
                NewSample.cboBELDEZO_SampleType.SelectedItem = "TPCK"
                NewSample.cmdSync_BELDEZO.PerformClick()
                Assert.Equal({"379-U1532A-1H-1-W 10/11-NANNO", "379-U1532A-1H-2-W 20/21-NANNO"}, NewSample.cboBELDEZO_SampleID.Items.Cast(Of String))
                ' Index 1 is the second listed sample. Its top and bottom metres come from the
                ' data file's last two columns, giving "1.7-1.71".
                NewSample.cboBELDEZO_SampleID.SelectedIndex = 1
                Assert.Equal("1.7-1.71", NewSample.txtBELDEZO_SampleDepth.Text)
                NewSample.cmd_BELDEZO_OK.PerformClick()
                ' This cell click on the mini dictionary is the counting step.
                ClickCell(Main.DataGridMiniDict, 1, 0)
            End Sub)
        ' The sample file sits in a folder named after the project without its extension. It is
        ' named by the depth label plus .sam, and begins with "@" plus that label, then the sample
        ' ID.
        Assert.Equal({"@1.7-1.71", "BELDEZO Sample ID: 379-U1532A-1H-2-W 20/21-NANNO"}, Lines("379 U1532 A NANNO\1.7-1.71.sam").Take(2))

        WhenShown("frmBiostratComments", Sub(F)
                                             CType(F, frmBiostratComments).cboZone_Short.Text = "NN19"
                                             CType(F, frmBiostratComments).txtDatumName.Text = "Top P. lacunosa"
                                             CType(F, frmBiostratComments).cmdOK.PerformClick()
                                         End Sub)
        Run(Sub() Main.toolbutBiostratComment.PerformClick())
        WhenShown("frmFinalSampleView", Sub(F) CType(F, frmFinalSampleView).cmdContinueSaveClose.PerformClick())
        Run(Sub() Main.ts1butCloseSaveCurrentSample.PerformClick())
        ' SkipWhile finds the sample's block in the project file, which starts at its @ line.
        Assert.Equal({"@1.7-1.71", "BELDEZO Sample ID: 379-U1532A-1H-2-W 20/21-NANNO", "BELDEZO Top Depth [m]: 1.7", "BELDEZO Bottom Depth [m]: 1.71",
                      "BELDEZO Zone name (short): NN19", "BELDEZO Datum name: Top P. lacunosa"}, Lines(Project).SkipWhile(Function(L) L <> "@1.7-1.71").Take(6))

        Assert.Empty(Messages)

        Run(Sub() Main.Close())
        Restart()
        ' A second project, for expedition 380, written while the program is stopped.
        File.WriteAllLines(Path.Combine(Module1.BugWinDir, "380 U1532 A NANNO.BWD"), {"BELDEZO Expedition:  380", "BELDEZO Site:        U1532", "BELDEZO Hole:        A", " @@@@@ Start Sample Data"})
        Main = Start()
        ' After the restart the globals still hold the 379 project, not the file just written.
        Assert.Equal({"379", "U1532", "A", "NANNO"}, {Module1.BELDEZO_Expedition, Module1.BELDEZO_Site, Module1.BELDEZO_Hole, Module1.BELDEZO_FossilType})
        ' A project chosen in the toolbar combo brings its own expedition, site and hole, as opening it does.
        Run(Sub()
                Main.cboProjects.SelectedItem = "380 U1532 A NANNO.BWD"
                Main.ts1butNewSample.PerformClick()
                Assert.Equal("380-U1532-A", BugWin_2020.My.MyProject.Forms.frmNewSample.lblExpedSiteHole.Text)
                ' A LastSample.txt that can't be written is reported.
                File.Delete(Path.Combine(Module1.BugWinDir, "LastSample.txt"))
                ' A folder with the file's name makes any write to LastSample.txt fail.
                Directory.CreateDirectory(Path.Combine(Module1.BugWinDir, "LastSample.txt"))
                BugWin_2020.My.MyProject.Forms.frmNewSample.cmd_BELDEZO_OK.PerformClick()
                ' The message's prefix, with an empty name after "saving".
                Assert.StartsWith("Error saving . ", Messages.Single())
                Messages.Clear()
                BugWin_2020.My.MyProject.Forms.frmNewSample.cmdCancel_BELDEZO.PerformClick()
                ' Back to the first project, where picking the saved sample loads its fields into
                ' the globals.
                Main.cboProjects.SelectedItem = Project
                Main.cboSamples.SelectedItem = "1.7-1.71"
                Assert.Equal("379-U1532A-1H-2-W 20/21-NANNO", Module1.BELDEZO_Sample_ID)
                Assert.Equal("NN19", Trim(Module1.BELDEZO_Zone_Name_Short))
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub EveryBeldezoFieldIsReadBackFromTheRecord()
        Dim Main = StartBeldezo(Fixture())
        Assert.Equal({"379", "U1532", "A", "NANNO"}, {Module1.BELDEZO_Expedition, Module1.BELDEZO_Site, Module1.BELDEZO_Hole, Module1.BELDEZO_FossilType})
        Run(Sub() Main.cboSamples.SelectedItem = "1.7-1.71")
        ' In the same order as Fields: ID, top and bottom cm, top and bottom m, zone name, short
        ' zone, datum, upper and lower species, comments.
        Dim Expected = {"379-U1532A-1H-2-W 20/21-NANNO", "20", "21", "1.7", "1.71", "Pseudoemiliania lacunosa Zone", "NN19", "Top Pseudoemiliania lacunosa",
                        "Gephyrocapsa omega", "Pseudoemiliania lacunosa", "Well preserved assemblage"}
        ' A function, not a value, so it reads the globals again after the dialogs below. Trim
        ' drops any padding the stored values keep.
        Dim Fields = Function() {Module1.BELDEZO_Sample_ID, Module1.BELDEZO_Top_cm, Module1.BELDEZO_Bottom_cm, Module1.BELDEZO_Top_Depth_m, Module1.BELDEZO_Bottom_Depth_m,
                                 Module1.BELDEZO_Zone_Name, Module1.BELDEZO_Zone_Name_Short, Module1.BELDEZO_Datum_Name,
                                 Module1.BELDEZO_Genus_Species_Upper, Module1.BELDEZO_Genus_Species_Lower, Module1.BELDEZO_BiostratComments}.Select(Function(V) Trim(V))
        Assert.Equal(Expected, Fields())
        ' With no zone table in the folder, OK in the biostrat comments keeps the sample's values, each time.
        For Each Time In {1, 2}
            WhenShown("frmBiostratComments", Sub(F) CType(F, frmBiostratComments).cmdOK.PerformClick())
            Run(Sub() Main.toolbutBiostratComment.PerformClick())
        Next
        Assert.Equal(Expected, Fields())
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DescExportFillsEveryTickedColumnForEachSample()
        ' A blank line inside the last sample block, which is not closed before the end of the file.
        Dim Data = Fixture().Take(Fixture().Length - 1).ToList()
        ' IndexOf + 1 puts the blank line right after the second sample's @ line.
        Data.Insert(Data.IndexOf("@9.55-9.6") + 1, "")
        Dim Main = StartBeldezo(Data.ToArray())
        WhenShown("frmBELDEZO_DESC_export", Sub(F)
                                                 CType(F, frmBELDEZO_DESC_export).txtPresCode.Text = "P"
                                                 CType(F, frmBELDEZO_DESC_export).txtGrpAbundCode.Text = "GA"
                                                 CType(F, frmBELDEZO_DESC_export).cmdExport.PerformClick()
                                                 ' The dialog is closed by the answer itself after
                                                 ' the export.
                                                 F.Close()
                                             End Sub)
        Run(Sub() Main.ExportToIODPDESCFormatToolStripMenuItem1.PerformClick())
        Dim Sheet = ExcelWindow()
        ' IndexOf gives 25, so "File Data" is the 26th header.
        Assert.Equal(26, Array.IndexOf(ExcelRow(Sheet, 1), "File Data") + 1)
        ' The codes typed in the dialog appear in brackets after the values: P after "G" and GA
        ' after "F".
        Assert.Equal("379-U1532A-1H-2-W 20/21-NANNO|20|21|1.7|1.71|NN19|Pseudoemiliania lacunosa Zone|Top Pseudoemiliania lacunosa|Gephyrocapsa omega|Pseudoemiliania lacunosa|G [P]|F [GA]||R []|||||||R []||||Well preserved assemblage|", String.Join("|", ExcelRow(Sheet, 2)))
        ' The sample with the blank line and the unclosed block still exports its ID and metre
        ' depths. Its cm fields stay empty.
        Assert.Equal("379-U1532A-2H-CC-PAL-NANNO|||9.55|9.6|||||||C [GA]|||C []|||||||||||", String.Join("|", ExcelRow(Sheet, 3)))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub BeldeviaSummaryListsEachSampleWithItsZone()
        Dim Main = StartBeldezo(Fixture())
        Run(Sub() Main.ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem.PerformClick())
        Dim Sheet = ExcelWindow()
        ' Row 8 holds the headers and row 9 the first sample.
        Assert.Equal({"Status", "Top Depth MD(m)", "Base Depth MD(m)", "Main Markers (Nannos)", "Secondary Comment", "Age", "Zone", "Ma", "BELDEVIA Event"}, ExcelRow(Sheet, 8).Take(9))
        Assert.Equal({"", "1.7", "1.71", "Top P. lacunosa", "Hole A", "Pleistocene", "NN19", "0.44", "LO P. lacunosa"}, ExcelRow(Sheet, 9).Take(9))
        ' The second sample has only its depths.
        Assert.Equal({"", "9.55", "9.6", "", "", "", "", "", ""}, ExcelRow(Sheet, 10).Take(9))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SynchronizingRewritesTheDepthOfEachListedSampleAndKeepsABackup()
        Dim Main = StartBeldezo(Fixture())
        ' Pairs of sample ID and new depth. The second ID is not in the project, so it changes
        ' nothing.
        File.WriteAllLines(Path.Combine(Module1.BugWinDir, "BELDEZO_DESC_Export.csv"), {"379-U1532A-2H-CC-PAL-NANNO,9.57", "379-U1532A-9H-1-W 1/2-NANNO,80.1"})
        Run(Sub() Main.SynchronizeSampleIDWithDatabaseToolStripMenuItem.PerformClick())
        ' The .bk2 backup holds the file exactly as it was before the rewrite.
        Assert.Equal(Fixture(), Lines(Project & ".bk2"))
        ' Only the @ line of the listed sample changes.
        Assert.Equal(Fixture().Select(Function(L) If(L = "@9.55-9.6", "@9.57", L)), Lines(Project))
        Assert.Equal({"Your data file has been synched with the BELDEZO database.  Sample depths have been updated."}, Messages)
    End Sub
End Class
