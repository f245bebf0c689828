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

    Private Sub StartHost()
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

    ''' <summary>Runs the action on the UI thread and waits for it.</summary>
    Public Sub Run(ByVal Action As Action)
        If Host Is Nothing Then StartHost()
        Dim Failure As Exception = Nothing
        Host.Invoke(Sub()
                        Try
                            Action()
                        Catch Ex As Exception
                            Failure = Ex
                        End Try
                    End Sub)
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
            If Not Open.Visible Then Continue For
            If Open.GetType.Name = "MessageBoxForm" Then
                Dim Text = Open.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(Text?.GetValue(Open)))
                Open.Close()
                Continue For
            End If
            Dim Match As KeyValuePair(Of String, Action(Of Form)) = Nothing
            SyncLock Pending
                Match = Pending.FirstOrDefault(Function(P) P.Key = Open.Name)
                If Match.Key IsNot Nothing Then Pending.Remove(Match)
            End SyncLock
            If Match.Key IsNot Nothing Then Match.Value.Invoke(Open)
        Next
    End Sub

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
        Run(Sub()
                For Each P In GetType(BugWin_2020.My.MyProject.MyForms).GetProperties()
                    If P.CanWrite Then P.SetValue(BugWin_2020.My.MyProject.Forms, Nothing)
                Next
                Module1.BugWinDir = Folder
                Module1.Project = ""
                Module1.SampleID = ""
                Module1.ClientType = ""
            End Sub)
        Messages.Clear()
        SyncLock Pending
            Pending.Clear()
        End SyncLock
        Return Folder
    End Function

    ''' <summary>Starts the program on the new data folder: shows the main window as the program does.</summary>
    Public Function Start() As Form1
        Dim Main As Form1 = Nothing
        Run(Sub()
                Main = BugWin_2020.My.MyProject.Forms.Form1
                Main.Show()
            End Sub)
        Return Main
    End Function
End Module
