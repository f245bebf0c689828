Imports System.Collections.Concurrent

Public Class SpeechTests
    ''' <summary>
    ''' Project file in the data folder that the tests read back through Lines to check what was
    ''' saved.
    ''' </summary>
    Const Project = "Crazy Cat MC 999 TX1 ST2.bwd"

    ''' <summary>The program's standard input, where the speech stand-in hears its phrases, one a line.</summary>
    Private Class Microphone
        Inherits TextReader
        ''' <summary>
        ''' The program's ReadLine blocks on Take until a test adds a phrase here.
        ''' </summary>
        Public ReadOnly Phrases As New BlockingCollection(Of String)
        ''' <summary>
        ''' Counts ReadLine calls. Because the count rises before Take blocks, a value of n means
        ''' the program is waiting for its nth phrase.
        ''' </summary>
        Public Listening As Integer

        Public Overrides Function ReadLine() As String
            ' Interlocked, since the test thread reads this count while the program's thread
            ' changes it.
            Threading.Interlocked.Increment(Listening)
            Return Phrases.Take()
        End Function
    End Class

    ''' <summary>Starts the program, opens sample 1000 when asked and speech counting from the toolbar.</summary>
    Private Shared Function StartSpeaking(ByVal OpenSample As Boolean, ByRef Speak As frmSpeakBug) As Microphone
        NewDataFolder()
        Dim Main = Start()
        Dim Heard As New Microphone
        Dim Shown As frmSpeakBug = Nothing
        ' The input reader is swapped before the toolbar click, so the speech loop reads from
        ' Heard from its first line.
        Console.SetIn(Heard)
        Run(Sub()
                If OpenSample Then Main.cboSamples.SelectedItem = "1000"
                Main.toolbutSpeakBug.PerformClick()
                Shown = BugWin_2020.My.MyProject.Forms.frmSpeakBug
            End Sub)
        ' A count of 1 means the speech form is up and waiting for its first phrase.
        WaitFor(Function() Heard.Listening = 1)
        Speak = Shown
        Return Heard
    End Function

    ''' <summary>Says the phrase and waits until the program has acted on it and listens again.</summary>
    Private Shared Sub Say(ByVal Heard As Microphone, ByVal Phrase As String)
        ' Taken before the Add, so the wait ends only once this phrase is handled and the next
        ' ReadLine starts. WaitFor gives up silently after 20 s.
        Dim Before = Heard.Listening
        Heard.Phrases.Add(Phrase)
        WaitFor(Function() Heard.Listening > Before)
    End Sub

    <Fact>
    Public Sub SpokenAbbreviationsNumbersLabelsAndCommandsCountAndSave()
        Dim Speak As frmSpeakBug = Nothing
        Dim Heard = StartSpeaking(True, Speak)
        ' A lambda, so each assertion reads the current count of Fossil(1).
        Dim Coc = Function() Module1.Fossil(1).BugCount
        Say(Heard, "coc pelagi")
        Assert.Equal(13, Coc())
        Say(Heard, "Few")
        Assert.Equal(5, Coc())
        Say(Heard, "Plus 10")
        Assert.Equal(15, Coc())
        Say(Heard, "Undo")
        Assert.Equal(13, Coc())
        Assert.Equal("", Trim(Module1.Fossil(1).BugRelAbund))

        ' Set on the UI thread through Run, like every change to the form.
        Run(Sub() Speak.radUseNums.Checked = True)
        ' Go with no number names no taxon.
        Say(Heard, "Go")
        Say(Heard, "3")
        Say(Heard, "Go")
        Say(Heard, "Common")
        Run(Sub()
                Speak.txtBugNumber.Text = "4"
                Speak.cmdGo.PerformClick()
            End Sub)
        Say(Heard, "Rare")
        Assert.Equal({20, 1}, {Module1.Fossil(2).BugCount, Module1.Fossil(3).BugCount})

        Say(Heard, "Close Sample")
        Say(Heard, "Continue Close Sample")
        Assert.Equal("", Module1.SampleID)
        Assert.Contains("=Coccolithus pelagicus                     [   13]  0200000000", Lines(Project))
        Assert.Contains("=Cyclicargolithus floridanus     Common    [   20]  0200000000", Lines(Project))
        Assert.Contains("Total Abundance:                           [   37]", Lines(Project))
        ' Added directly rather than through Say, since after stopping the program may never read
        ' another line.
        Heard.Phrases.Add("Stop Speech")
        WaitFor(Function() Not Module1.SpeechRecogRunning)
        Run(Sub() Assert.False(Speak.Visible))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PhrasesOutsideTheGrammarsOrBeforeATaxonOrSampleCountNothing()
        Dim Speak As frmSpeakBug = Nothing
        Dim Heard = StartSpeaking(False, Speak)
        ' A snapshot of the project file, compared at the end to show nothing was written.
        Dim Before = Lines(Project)
        Say(Heard, "Abundant")
        Say(Heard, "Coccolithus")
        Assert.All(Module1.Fossil.Take(Module1.NumInMast), Sub(F) Assert.Equal(0, F.BugCount))
        Say(Heard, "Coc pelagi")
        ' The message box is closed by Ui's timer and its text kept, so this waits for it to
        ' arrive in Messages.
        WaitFor(Function() Messages.Count > 0)
        Assert.Equal({"You are not in a sample.  Please start a new sample before inputting data."}, Messages)
        Assert.Equal(Before, Lines(Project))
    End Sub
End Class
