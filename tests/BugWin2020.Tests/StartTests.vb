Public Class StartTests

    ''' <summary>
    ''' The first start runs as its own process, since the program copies the support files from
    ''' beside its .exe; the folder it fills is then loaded into the main window.
    ''' </summary>
    <Fact>
    Public Sub FirstStartCopiesSupportFilesAndLoadsThem()
        Dim Folder = NewDataFolder(Empty:=True)
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BugWin2020.exe") & """") With {.UseShellExecute = False}
        Info.EnvironmentVariables("BUGWIN_DIR") = Folder
        Using Program = Process.Start(Info)
            Dim Waited = Stopwatch.StartNew()
            Do Until File.Exists(Path.Combine(Folder, "Master Dict Problems.txt")) Or Waited.Elapsed.TotalSeconds > 60
                Threading.Thread.Sleep(200)
            Loop
            Program.Kill()
        End Using
        For Each Support In {"default.fil", "AddTVD.tmp", "Crazy Cat MC 999 TX1 ST2.bwd", "CurrentHisto.hst", "LastSample.txt", "MiniDicTemp.txt", "Miocene.dic", "nanno master.DCT", "QuickExcelValues.txt"}
            Assert.True(File.Exists(Path.Combine(Folder, Support)), Support)
        Next

        Dim Main = Start()
        Run(Sub()
                Assert.Equal("Coccolithus pelagicus", Trim(Main.DataGridMastDict.Rows(1).Cells(0).Value))
                Assert.Equal("Coc pelagi", Trim(Main.DataGridMiniDict.Rows(1).Cells(0).Value))
                Assert.Contains("Crazy Cat MC 999 TX1 ST2.bwd", Main.cboProjects.Items.Cast(Of Object).Select(Function(I) CStr(I)))
                Assert.Equal({"1000", "1030"}, Main.cboSamples.Items.Cast(Of Object).Select(Function(I) CStr(I)).ToArray())
            End Sub)
        Assert.Empty(Messages)
    End Sub
End Class
