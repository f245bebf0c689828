''' <summary>
''' Checks that the taxon picture window shows the right images, saves notes and feeds the
''' comparison views. Picture writes a plain JPEG into User Pictures with a width that identifies
''' it, so each assertion on an image width tells which file was loaded.
''' </summary>
Public Class PictureTests

    ''' <summary>A picture of the given size in the data folder's User Pictures.</summary>
    Private Shared Function Picture(ByVal Name As String, ByVal Width As Integer) As String
        Dim FileName = Path.Combine(Module1.BugWinDir, "User Pictures", Name & ".jpg")
        Directory.CreateDirectory(Path.GetDirectoryName(FileName))
        Using Image As New Bitmap(Width, 40)
            Image.Save(FileName, Imaging.ImageFormat.Jpeg)
        End Using
        Return FileName
    End Function

    <Fact>
    Public Sub PicturesNotesAndComparisonsAreShownForTheChosenTaxon()
        NewDataFolder()
        Picture("Coccolithus pelagicus", 60)
        Picture("Coccolithus pelagicus 001", 70)
        Dim Other = Picture("Discoaster brouweri", 80)
        Picture("Sphenolithus heteromorphus", 90)
        Dim Main = Start()
        Dim Bio As frmBugBio = Nothing
        Run(Sub()
                ' Entering row 1 of the mini dictionary makes Coccolithus pelagicus the taxon the
                ' menu item acts on.
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 1))
                Main.ShowImageToolStripMenuItem.PerformClick()
                Bio = BugWin_2020.My.MyProject.Forms.frmBugBio
                Assert.True(Bio.Visible)
                Assert.Equal("Coccolithus pelagicus", Bio.Text)
                Assert.Equal(60, Bio.QueenImage2.Image.Width)
                ' The first thumbnail holds the numbered 001 picture, width 70.
                Raise(Bio.pictThumb1, "Click", EventArgs.Empty)
                Assert.Equal(70, Bio.QueenImage2.Image.Width)

                Bio.richtxtBio2.Text = "Placolith, central area closed"
                ' The edit marks Apply in red until the note is saved to the taxon's .bio file,
                ' which is checked below.
                Assert.Equal(Color.Red, Bio.cmdApplyChanges.BackColor)
                Bio.cmdApplyChanges.PerformClick()

                Bio.cboAltPicList.SelectedItem = "Discoaster brouweri.jpg"
                Assert.Equal(80, Bio.QueenImage3.Image.Width)
                Bio.cmdCompareBug1.PerformClick()
                Dim Compare = BugWin_2020.My.MyProject.Forms.frmBugCompareWindow
                Compare.cboComparePicList.SelectedItem = "Sphenolithus heteromorphus.jpg"
                Assert.Equal(90, Compare.QueenImageCompare.Image.Width)
            End Sub)
        Assert.Contains("Placolith, central area closed", File.ReadAllText(Path.Combine(Module1.BugWinDir, "User Pictures", "Coccolithus pelagicus.bio")))

        ' Queued for the browse click, which switches the window to the picked picture's taxon.
        AnswerFileDialog(Other)
        Run(Sub()
                Bio.cmdBrowsePics.PerformClick()
                Assert.Equal("Discoaster brouweri", Bio.Text)
                Assert.Equal(80, Bio.QueenImage2.Image.Width)
                Bio.cmdExit.PerformClick()

                Main.butShowMaster.PerformClick()
                Main.DataGridMastDict.CurrentCell = Main.DataGridMastDict.Rows(8).Cells(0)
                ' The master row chosen by right click wins over the mini dictionary row entered
                ' afterwards, so the picture shown is Sphenolithus heteromorphus.
                Raise(Main.DataGridMastDict, "CellMouseClick", New DataGridViewCellMouseEventArgs(0, 8, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0)))
                Raise(Main.DataGridMiniDict, "CellMouseEnter", New DataGridViewCellEventArgs(0, 1))
                Main.mnuMasterShowPicture.PerformClick()
                Assert.Equal("Sphenolithus heteromorphus", BugWin_2020.My.MyProject.Forms.frmBugBio.Text)
                Assert.Equal(90, BugWin_2020.My.MyProject.Forms.frmBugBio.QueenImage2.Image.Width)
            End Sub)
        Assert.Empty(Messages)
    End Sub
End Class
