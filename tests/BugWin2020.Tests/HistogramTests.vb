''' <summary>
''' Opens the abundance histogram window from the main toolbar and checks both what it draws and the
''' data behind it. ScaleBox finds a scale control by name. ColumnDrawn samples one screen pixel to
''' tell whether the total-abundance column is painted. Plotted sets the window's private mode
''' fields by reflection and reruns its data capture. Window state is read inside Run; the saved
''' file and module lists are checked afterwards.
''' </summary>
Public Class HistogramTests

    Private Shared Function ScaleBox(ByVal Histo As frmAbundHisto, ByVal Name As String) As Control
        ' Single fails the test if no control, or more than one, carries the name.
        Return Histo.Controls.Cast(Of Control).Single(Function(C) C.Name = Name)
    End Function

    ''' <summary>Whether the total-abundance column is drawn: the inside of its box is white on the screen.</summary>
    Private Shared Function ColumnDrawn(ByVal Histo As frmAbundHisto) As Boolean
        Using Shot As New Bitmap(1, 1)
            Using G = Graphics.FromImage(Shot)
                ' Copies the screen pixel at client point (120, 150) into the bitmap, so the
                ' window must be showing and uncovered for the result to mean anything.
                G.CopyFromScreen(Histo.PointToScreen(New Point(120, 150)), Point.Empty, New Size(1, 1))
            End Using
            ' Colours are compared by ToArgb because Color equality also compares names, so a
            ' white read from the screen would not equal Color.White.
            Return Shot.GetPixel(0, 0).ToArgb() = Color.White.ToArgb()
        End Using
    End Function

    <Fact>
    Public Sub HistogramScalesAndPlotListAreChangedAndSaved()
        NewDataFolder()
        Dim Main = Start()
        Dim Histo As frmAbundHisto = Nothing
        Run(Sub()
                Main.toolbutAbundHisto.PerformClick()
                Histo = BugWin_2020.My.MyProject.Forms.frmAbundHisto
                Assert.True(Histo.Visible)
                ' Four scale boxes: 1000 for box0 and 100 for each of the other three.
                Assert.Equal({"1000", "100", "100", "100"}, {"box0", "box1", "box2", "box3"}.Select(Function(N) ScaleBox(Histo, N).Text))
                CType(ScaleBox(Histo, "butup2"), Button).PerformClick()
            End Sub)
        Run(Sub() Assert.True(ColumnDrawn(Histo)))
        Assert.Equal("Cyclicargolithus floridanus,1000,Black", Lines("CurrentHisto.hst")(3))

        WhenShown("frmAbundHistDefinition",
                  Sub(F)
                      Dim Definition = CType(F, frmAbundHistDefinition)
                      Dim Taxa = Definition.ListBox1.Items.Cast(Of String).Select(Function(T) Trim(T)).ToList()
                      Assert.Equal({"Coccolithus pelagicus", "Cyclicargolithus floridanus", "Discoaster brouweri", "Sphenolithus heteromorphus", "Reworked Cretaceous", "Discoaster hamatus"}, Taxa)
                      ' Grid trace: ticking items 0 and 3 sends Coccolithus pelagicus and
                      ' Sphenolithus heteromorphus; appending item 5 adds Discoaster hamatus;
                      ' deleting row 0 leaves Sphenolithus and hamatus; moving row 1 up gives
                      ' hamatus then Sphenolithus, the order saved.
                      Definition.ListBox1.SetItemChecked(0, True)
                      Definition.ListBox1.SetItemChecked(3, True)
                      Definition.cmdSendToRight.PerformClick()
                      Definition.ListBox1.SetItemChecked(0, False)
                      Definition.ListBox1.SetItemChecked(3, False)
                      Definition.ListBox1.SetItemChecked(5, True)
                      Definition.cmdAppend.PerformClick()
                      Definition.dgvBugsToPlot.CurrentCell = Definition.dgvBugsToPlot.Rows(0).Cells(0)
                      Definition.dgvBugsToPlot.Rows(0).Selected = True
                      Definition.cmdDeleteRow.PerformClick()
                      Definition.dgvBugsToPlot.CurrentCell = Definition.dgvBugsToPlot.Rows(1).Cells(0)
                      Definition.cmdMoveRowUp.PerformClick()
                      Definition.cmdSaveList.PerformClick()
                  End Sub)
        Run(Sub() Histo.cmdDefinitions.PerformClick())
        Run(Sub()
                Assert.True(ColumnDrawn(Histo))
                Assert.Equal({"box0", "butdn0", "butup0", "box1", "butdn1", "butup1", "box2", "butdn2", "butup2"}, Histo.Controls.Cast(Of Control).Select(Function(C) C.Name).Where(Function(N) N.StartsWith("b")))
                ' box2 is back to 100: the scale raised earlier is not carried to the new second
                ' column.
                Assert.Equal("100", ScaleBox(Histo, "box2").Text)
            End Sub)
        Assert.Equal({"Discoaster hamatus", "Sphenolithus heteromorphus"}, Lines("CurrentHisto.hst").Skip(2).Select(Function(L) Trim(L.Split(","c)(0))))
        ' SpecList is read only up to NumSpec, the count of its entries in use.
        Assert.Equal({"Discoaster hamatus", "Sphenolithus heteromorphus"}, Module1.SpecList.Take(Module1.NumSpec).Select(Function(T) Trim(T)))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The values a column plots, one a sample in the depth range, read as the window reads them.</summary>
    Private Shared Function Plotted(ByVal Histo As frmAbundHisto, ByVal Mode As String, Optional ByVal Taxon As String = Nothing) As Double()
        Dim Field = Function(Name As String) GetType(frmAbundHisto).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Field("GraphMode").SetValue(Histo, Mode)
        Field("CurrentTaxon").SetValue(Histo, Taxon)
        Histo.CaptureData()
        ' XPt index 0 is skipped; NumSamp values follow it, one for each sample in the depth
        ' range.
        Return CType(Field("XPt").GetValue(Histo), Double()).Skip(1).Take(CInt(Field("NumSamp").GetValue(Histo))).ToArray()
    End Function

    <Fact>
    Public Sub TotalAbundanceSumsTheCountedTaxaOfEachSampleInTheDepthRange()
        NewDataFolder()
        Dim Main = Start()
        Run(Sub()
                Main.toolbutAbundHisto.PerformClick()
                Dim Histo = BugWin_2020.My.MyProject.Forms.frmAbundHisto
                ' From the project counts: 12 + 8 + 5 + 3 = 28 for 1000 and 10 + 6 + 4 + 1 = 21
                ' for 1030; the Reworked Cretaceous count of 2 at 1000 is not in the total.
                Assert.Equal({28.0, 21.0}, Plotted(Histo, "TOTABUND"))
                Assert.Equal({5.0, 0.0}, Plotted(Histo, "TAXON", "Discoaster brouweri"))
                Histo.txtTopUserDepth.Text = "1010"
                ' A top depth of 1010 leaves 1030 as the only sample in range.
                Assert.Equal({21.0}, Plotted(Histo, "TOTABUND"))
            End Sub)
        Assert.Empty(Messages)
    End Sub
End Class
