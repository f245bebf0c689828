' Stand-in for the System.Speech engine (a sound device here, and not part of Mono). It holds only
' the types and members frmSpeakBug uses. The synthesizer prints what it would say on standard
' output; the recognizer's input device is text: each RecognizeAsync reads one phrase a line from
' standard input, matches it against the loaded grammars and raises SpeechRecognized with the
' grammar's phrase, then RecognizeCompleted.
Imports System.Collections.Generic
Imports System.Threading
Imports System.Speech.Recognition.SrgsGrammar

Namespace System.Speech.Synthesis

    Public Class SpeechSynthesizer
        Public Sub SpeakAsync(ByVal TextToSpeak As String)
            Console.WriteLine("Speech: " & TextToSpeak)
        End Sub
    End Class

End Namespace

Namespace System.Speech.Recognition.SrgsGrammar

    Public Class SrgsOneOf
        Friend ReadOnly Phrases As New List(Of String)

        Public Sub New(ByVal ParamArray Items As String())
            For Each Phrase As String In Items
                If Phrase IsNot Nothing Then Phrases.Add(Phrase)
            Next
        End Sub
    End Class

    Public Class SrgsRule
        Friend ReadOnly Choices As New List(Of SrgsOneOf)

        Public Sub New(ByVal Id As String)
        End Sub

        Public Sub Add(ByVal Element As SrgsOneOf)
            Choices.Add(Element)
        End Sub
    End Class

    Public Class SrgsDocument
        Public ReadOnly Property Rules As New List(Of SrgsRule)
        Public Property Root As SrgsRule
    End Class

End Namespace

Namespace System.Speech.Recognition

    Public Class Grammar
        Friend ReadOnly Document As SrgsDocument

        Public Sub New(ByVal Doc As SrgsDocument)
            Document = Doc
        End Sub

        ' The grammar's own spelling of a phrase, matched without regard to letter case.
        Friend Function Match(ByVal Heard As String) As String
            For Each Choice As SrgsOneOf In Document.Root.Choices
                For Each Phrase As String In Choice.Phrases
                    If String.Equals(Phrase, Heard, StringComparison.OrdinalIgnoreCase) Then Return Phrase
                Next
            Next
            Return Nothing
        End Function
    End Class

    Public Class RecognitionResult
        Public ReadOnly Property Text As String

        Friend Sub New(ByVal Phrase As String)
            Text = Phrase
        End Sub
    End Class

    Public Class SpeechRecognizedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Result As RecognitionResult

        Friend Sub New(ByVal Phrase As String)
            Result = New RecognitionResult(Phrase)
        End Sub
    End Class

    Public Class SpeechDetectedEventArgs
        Inherits EventArgs
    End Class

    Public Class RecognizeCompletedEventArgs
        Inherits EventArgs
    End Class

    Public Class SpeechRecognitionEngine
        Implements IDisposable

        Private ReadOnly Grammars As New List(Of Grammar)
        Private Disposed As Boolean
        Public Event SpeechDetected As EventHandler(Of SpeechDetectedEventArgs)
        Public Event SpeechRecognized As EventHandler(Of SpeechRecognizedEventArgs)
        Public Event RecognizeCompleted As EventHandler(Of RecognizeCompletedEventArgs)

        ' Typed phrases carry no sound level.
        Public ReadOnly Property AudioLevel As Integer

        Public Sub SetInputToDefaultAudioDevice()
        End Sub

        Public Sub LoadGrammar(ByVal NewGrammar As Grammar)
            Grammars.Add(NewGrammar)
        End Sub

        ' Reads the next phrase on a worker thread and raises the events on the caller's
        ' synchronization context (the form's thread). At the end of the input it stops.
        Public Sub RecognizeAsync()
            Dim Context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext)
            ThreadPool.QueueUserWorkItem(
                Sub()
                    Dim Heard As String = Console.In.ReadLine()
                    If Heard Is Nothing Then Return
                    Context.Post(Sub() Recognize(Heard.Trim()), Nothing)
                    ' Raised apart, so listening goes on while a handler shows a dialog.
                    Context.Post(Sub() If Not Disposed Then RaiseEvent RecognizeCompleted(Me, New RecognizeCompletedEventArgs), Nothing)
                End Sub)
        End Sub

        Private Sub Recognize(ByVal Heard As String)
            If Disposed Then Return
            RaiseEvent SpeechDetected(Me, New SpeechDetectedEventArgs)
            For Each Loaded As Grammar In Grammars
                Dim Phrase As String = Loaded.Match(Heard)
                If Phrase IsNot Nothing Then
                    RaiseEvent SpeechRecognized(Me, New SpeechRecognizedEventArgs(Phrase))
                    Exit For
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Disposed = True
        End Sub
    End Class

End Namespace
