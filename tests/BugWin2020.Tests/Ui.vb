Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, as the program runs them, each test on a fresh data
''' folder. Forms that open on that thread are answered through WhenShown; a message box nobody
''' expected is closed and its text kept in Messages, so a test can tell that none appeared.
''' </summary>
Friend Module Ui
    Private Host As Form
    Private ReadOnly Pending As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answering As New HashSet(Of Form)

    Private Sub StartHost()
        ' The program's Notepad is the stand-in, found on PATH as the start command puts it there.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/bin")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim Ready As New ManualResetEvent(False)
        Dim T As New Thread(
            Sub()
                Host = New Form With {.ShowInTaskbar = False}
                Dim Handle = Host.Handle
                Dim Watch As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler Watch.Tick, AddressOf Answer
                Watch.Start()
                Ready.Set()
                Application.Run()
            End Sub)
        T.SetApartmentState(ApartmentState.STA)
        T.IsBackground = True
        T.Start()
        Ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread and waits for it. An action still running after a minute
    ''' fails the test, naming the windows open, which are then closed.
    ''' </summary>
    Public Sub Run(ByVal Action As Action)
        If Host Is Nothing Then StartHost()
        If Not Host.InvokeRequired Then
            Action()
            Return
        End If
        Dim Failure As Exception = Nothing
        Dim Done = Host.BeginInvoke(Sub()
                                        Try
                                            Action()
                                        Catch Ex As Exception
                                            Failure = Ex
                                        End Try
                                    End Sub)
        If Not Done.AsyncWaitHandle.WaitOne(60000) Then
            Dim Open As String = ""
            Host.Invoke(Sub()
                            Dim Shown = Application.OpenForms.Cast(Of Form).Where(Function(F) F.Visible And Not TypeOf F Is Form1).ToList()
                            Open = String.Join(", ", Shown.Select(Function(F) F.Name & " " & F.GetType.Name & " '" & F.Text & "'")) & " " & String.Join(" | ", Messages)
                            Shown.ForEach(Sub(F) F.Close())
                        End Sub)
            Throw New TimeoutException("Still running with " & Open)
        End If
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>When a form of that name is shown, the answer runs on it (once).</summary>
    Public Sub WhenShown(ByVal FormName As String, ByVal Answer As Action(Of Form))
        SyncLock Pending
            Pending.Add(New KeyValuePair(Of String, Action(Of Form))(FormName, Answer))
        End SyncLock
    End Sub

    Private Sub Answer(ByVal Sender As Object, ByVal E As EventArgs)
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not Open.Visible Or Answering.Contains(Open) Then Continue For
            Dim Match As KeyValuePair(Of String, Action(Of Form)) = Nothing
            SyncLock Pending
                Match = Pending.FirstOrDefault(Function(P) P.Key = Open.Name Or P.Key = Open.GetType.Name)
                If Match.Key IsNot Nothing Then Pending.Remove(Match)
            End SyncLock
            If Open.GetType.Name = "MessageBoxForm" Then
                Messages.Add(CStr(Open.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Open)))
                If Match.Key Is Nothing Then Open.Close()
            End If
            If Match.Key Is Nothing Then Continue For
            ' Posted, not run here, so that a dialog the answer opens is answered in its turn; the
            ' form gets no other answer meanwhile.
            Answering.Add(Open)
            Host.BeginInvoke(Sub()
                                 Try
                                     Match.Value.Invoke(Open)
                                 Catch Ex As Exception
                                     Messages.Add(Ex.ToString())
                                 Finally
                                     Answering.Remove(Open)
                                 End Try
                             End Sub)
        Next
    End Sub

    ''' <summary>The next message box is answered with the button of that text (its text is still kept in Messages).</summary>
    Public Sub AnswerMessage(ByVal ButtonText As String)
        WhenShown("MessageBoxForm", Sub(F) Buttons(F).First(Function(B) B.Text.Replace("&", "") = ButtonText).PerformClick())
    End Sub

    ''' <summary>The next file dialog gets the file name typed in and its Open or Save button pressed (Cancel for Nothing).</summary>
    Public Sub AnswerFileDialog(ByVal FileName As String)
        WhenShown("DialogForm", Sub(F)
                                    ' Mono's dialog makes picture thumbnails on a thread that waits on this one, and
                                    ' closing it before they are made hangs: they get a second first.
                                    Dim Shown = Stopwatch.StartNew()
                                    Do While Shown.ElapsedMilliseconds < 1000
                                        Application.DoEvents()
                                        Thread.Sleep(20)
                                    Loop
                                    F.Controls.OfType(Of ComboBox).First(Function(C) C.GetType Is GetType(ComboBox) And C.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                                    Buttons(F).First(Function(B) If(FileName Is Nothing, B.Text = "Cancel", B.Text = "Open" Or B.Text = "Save")).PerformClick()
                                End Sub)
    End Sub

    Private Function Buttons(ByVal F As Form) As IEnumerable(Of Button)
        Return F.Controls.OfType(Of Button)()
    End Function

    ''' <summary>
    ''' A new data folder holding the support files that the program copies there on its first
    ''' start (none when Empty), the program's shared state cleared and every form of the program
    ''' disposed, as at a fresh start.
    ''' </summary>
    Public Function NewDataFolder(Optional ByVal Empty As Boolean = False) As String
        Dim Folder = Path.Combine(Path.GetTempPath(), "bugwin-test-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        If Not Empty Then
            For Each Support In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BugWin_Support_Files"))
                File.Copy(Support, Path.Combine(Folder, Path.GetFileName(Support)))
            Next
        End If
        Restart(Folder)
        Return Folder
    End Function

    ''' <summary>Ends the program (its forms disposed, its shared state as at a new start) so that the next Start finds the folder as it was left.</summary>
    Public Sub Restart(Optional ByVal Folder As String = Nothing)
        Run(Sub()
                For Each P In GetType(BugWin_2020.My.MyProject.MyForms).GetProperties()
                    If P.CanWrite Then P.SetValue(BugWin_2020.My.MyProject.Forms, Nothing)
                Next
                For Each Open In Application.OpenForms.Cast(Of Form).Where(Function(F) F IsNot Host).ToList()
                    Open.Dispose()
                Next
                Folder = If(Folder, Module1.BugWinDir)
                For Each Field In GetType(Module1).GetFields()
                    Dim Value = Field.GetValue(Nothing)
                    If TypeOf Value Is Array Then
                        Value = Array.CreateInstance(Field.FieldType.GetElementType(), Enumerable.Range(0, CType(Value, Array).Rank).Select(Function(D) CType(Value, Array).GetLength(D)).ToArray())
                    Else
                        Value = Nothing
                    End If
                    Field.SetValue(Nothing, Value)
                Next
                Module1.BugWinDir = Folder
            End Sub)
        Messages.Clear()
        SyncLock Pending
            Pending.Clear()
        End SyncLock
    End Sub

    ''' <summary>Starts the program on the new data folder: shows the main window as the program does.</summary>
    Public Function Start() As Form1
        Dim Main As Form1 = Nothing
        Run(Sub()
                Main = BugWin_2020.My.MyProject.Forms.Form1
                Main.Show()
            End Sub)
        Return Main
    End Function

    ''' <summary>Raises a control's or menu item's event as the user's action does, through its protected On... method.</summary>
    Public Sub Raise(ByVal Target As Object, ByVal EventName As String, ByVal Args As EventArgs)
        Dim T As Type = Target.GetType()
        Dim M As Reflection.MethodInfo = Nothing
        Do Until M IsNot Nothing Or T Is Nothing
            M = T.GetMethod("On" & EventName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            T = T.BaseType
        Loop
        M.Invoke(Target, {Args})
    End Sub

    ''' <summary>A left click on a grid cell: the cell becomes current, then the grid's MouseClick is raised.</summary>
    Public Sub ClickCell(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Col As Integer, Optional ByVal Button As MouseButtons = MouseButtons.Left)
        Grid.CurrentCell = Grid.Rows(Row).Cells(Col)
        Raise(Grid, "MouseClick", New MouseEventArgs(Button, 1, 5, 5, 0))
    End Sub

    ''' <summary>The lines of a file in the data folder.</summary>
    Public Function Lines(ByVal Name As String) As String()
        Return File.ReadAllLines(Path.Combine(Module1.BugWinDir, Name))
    End Function

    ''' <summary>Waits, letting the UI thread work, until the condition holds (at most 20 s).</summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Waited = Stopwatch.StartNew()
        Do Until Condition() Or Waited.Elapsed.TotalSeconds > 20
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' The file that the Notepad stand-in was started with, once one is running; the stand-in is
    ''' then closed. Its command line is read from /proc.
    ''' </summary>
    Public Function NotepadFile() As String
        Dim Found As String = Nothing
        WaitFor(Function()
                    For Each Proc In Directory.GetDirectories("/proc").Where(Function(D) Path.GetFileName(D).All(AddressOf Char.IsDigit))
                        Dim Args As String()
                        Try
                            Args = File.ReadAllText(Path.Combine(Proc, "cmdline")).Split(ChrW(0))
                        Catch
                            Continue For
                        End Try
                        If Args.Length > 2 AndAlso Args(1).EndsWith("NotepadStandIn.exe") Then
                            Found = String.Join(" ", Args.Skip(2)).Trim()
                            Process.GetProcessById(CInt(Path.GetFileName(Proc))).Kill()
                            Return True
                        End If
                    Next
                    Return False
                End Function)
        Return Found
    End Function

    ''' <summary>
    ''' The grid of the newest window of the Excel stand-in, once it shows the sheet: what the user
    ''' sees of the workbook the program built.
    ''' </summary>
    Public Function ExcelWindow() As DataGridView
        Dim Grid As DataGridView = Nothing
        WaitFor(Function()
                    Run(Sub()
                            Dim Window = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(F) F.GetType.Name = "SheetWindow")
                            Grid = Window?.Controls.OfType(Of DataGridView).FirstOrDefault()
                            If Grid IsNot Nothing AndAlso Grid.RowCount < 2 Then Grid = Nothing
                        End Sub)
                    Return Grid IsNot Nothing
                End Function)
        Return Grid
    End Function

    ''' <summary>A row of the Excel stand-in's window, from column 1, as text.</summary>
    Public Function ExcelRow(ByVal Grid As DataGridView, ByVal Row As Integer) As String()
        Dim Values As String() = Nothing
        Run(Sub() Values = Grid.Rows(Row - 1).Cells.Cast(Of DataGridViewCell).Select(Function(C) If(C.Value, "").ToString()).ToArray())
        Return Values
    End Function
End Module
