' Stand-in for Microsoft Word's interop library (Microsoft.Office.Interop.Word), which does not
' exist here. It holds only the types and members frmExportWord calls: a document keeps its
' paragraphs and their text, and SaveAs writes that text to the file it is given.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Word

    Public Enum WdBreakType
        wdPageBreak = 7
    End Enum

    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New Documents(Me)
        Public ReadOnly Property Selection As New Selection(Me)
        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property
        Friend ActiveDocument As Document

        Public Sub Quit()
            Documents.List.Clear()
            ActiveDocument = Nothing
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly Owner As Application
        Friend ReadOnly List As New List(Of Document)

        Friend Sub New(ByVal App As Application)
            Owner = App
        End Sub

        Public Function Add() As Document
            Dim Doc As New Document(Owner)
            List.Add(Doc)
            Owner.ActiveDocument = Doc
            Return Doc
        End Function
    End Class

    Public Class Selection
        Private ReadOnly Owner As Application

        Friend Sub New(ByVal App As Application)
            Owner = App
        End Sub

        ' Typed text goes to the end of the active document's last paragraph.
        Public Sub TypeText(ByVal Text As String)
            Dim Doc As Document = Owner.ActiveDocument
            If Doc.ParagraphList.Count = 0 Then Doc.Content.Paragraphs.Add()
            Doc.ParagraphList(Doc.ParagraphList.Count - 1).Range.Text &= Text
        End Sub
    End Class

    Public Class Document
        Friend ReadOnly ParagraphList As New List(Of Paragraph)
        Private ReadOnly Owner As Application

        Friend Sub New(ByVal App As Application)
            Owner = App
        End Sub

        ''' <summary>
        ''' Each read gives a new Range whose Text starts empty and belongs to that Range alone, so
        ''' text set on Content never reaches a paragraph or SaveAs; in Word, Content spans the
        ''' document's own text.
        ''' </summary>
        Public ReadOnly Property Content As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        ''' <summary>
        ''' Start and End are ignored here, and the result behaves like Content above.
        ''' </summary>
        Public Function Range(Optional ByVal Start As Object = Nothing, Optional ByVal [End] As Object = Nothing) As Range
            Return New Range(Me)
        End Function

        ' Writes each paragraph's text as lines of a plain text file.
        Public Sub SaveAs(ByVal FileName As Object, Optional ByVal FileFormat As Object = Nothing)
            ' FileFormat is ignored, so the file is always plain text, unlike Word, which saves in
            ' the format it is given.
            Using Writer As New StreamWriter(CStr(FileName))
                For Each Para As Paragraph In ParagraphList
                    Writer.WriteLine(Para.Range.Text)
                Next
            End Using
        End Sub

        Public Sub Close()
            Owner.Documents.List.Remove(Me)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Doc As Document
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat
        Public ReadOnly Property PageSetup As New PageSetup
        Public Property NoProofing As Boolean

        Friend Sub New(ByVal Owner As Document)
            Doc = Owner
        End Sub

        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(Doc)
            End Get
        End Property

        Private TextOfRange As String = ""
        Public Property Text As String
            Get
                Return TextOfRange
            End Get
            Set(ByVal Value As String)
                TextOfRange = Value
            End Set
        End Property
    End Class

    Public Class Paragraphs
        Private ReadOnly Doc As Document

        Friend Sub New(ByVal Owner As Document)
            Doc = Owner
        End Sub

        Public Function Add(Optional ByVal Range As Object = Nothing) As Paragraph
            Dim Para As New Paragraph(Doc)
            Doc.ParagraphList.Add(Para)
            Return Para
        End Function
    End Class

    Public Class Paragraph
        Public ReadOnly Property Range As Range
        Public ReadOnly Property Format As New ParagraphFormat

        Friend Sub New(ByVal Owner As Document)
            Range = New Range(Owner)
        End Sub
    End Class

    Public Class Font
        Public Property Name As String
        Public Property Size As Single
        Public Property Bold As Boolean
    End Class

    Public Class ParagraphFormat
        Public Property SpaceAfter As Single
        Public Property SpaceBefore As Single
    End Class

    Public Class PageSetup
        Public ReadOnly Property TextColumns As New TextColumns
    End Class

    Public Class TextColumns
        Public Property Count As Integer

        Public Sub SetCount(ByVal NumColumns As Integer)
            Count = NumColumns
        End Sub
    End Class

End Namespace
