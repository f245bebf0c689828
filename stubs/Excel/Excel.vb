' Stand-in for the Microsoft Excel program, which cannot be had here. CreateObject("Excel.Application")
' finds it by its ProgId. It holds only the members the program calls, late bound: workbooks of
' worksheets whose cells keep what is written to them (a cell formatted "@" keeps text as text,
' other text that reads as a number becomes a number, an empty cell reads as Nothing) and the
' formats set on them. Workbooks.Open reads a real .xlsx or .xls file. While Visible, a window
' shows the active sheet's values and fill colours.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

<ProgId("Excel.Application")>
Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks(Me)
    Public ReadOnly Property ActiveWindow As New Window
    ''' <summary>
    ''' The version is fixed at "16.0" here, unlike Excel, which reports the version actually
    ''' installed.
    ''' </summary>
    Public ReadOnly Property Version As String = "16.0"
    Public Property UserControl As Boolean
    Friend ActiveBook As Workbook
    Private Viewer As SheetWindow

    Public ReadOnly Property Application As Application
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property ActiveWorkbook As Workbook
        Get
            Return ActiveBook
        End Get
    End Property

    Public Function Cells(ByVal Row As Integer, ByVal Col As Integer) As Range
        Return ActiveBook.ActiveSheet.Cells(Row, Col)
    End Function

    Public Property Visible As Boolean
        Get
            Return Viewer IsNot Nothing
        End Get
        Set(ByVal Value As Boolean)
            If Value And Viewer Is Nothing Then
                Viewer = New SheetWindow(Me)
                Viewer.Show()
            ElseIf Not Value And Viewer IsNot Nothing Then
                Viewer.Close()
                Viewer = Nothing
            End If
        End Set
    End Property

    Public Sub Quit()
        Visible = False
        Workbooks.Books.Clear()
        ActiveBook = Nothing
    End Sub
End Class

Public Class Workbooks
    Private ReadOnly Owner As Application
    Friend ReadOnly Books As New List(Of Workbook)

    Friend Sub New(ByVal App As Application)
        Owner = App
    End Sub

    Public Function Add() As Workbook
        Return Activate(New Workbook(Owner, {New Worksheet}))
    End Function

    ' Every sheet of the file, each cell with the value it holds.
    Public Function Open(ByVal FileName As String) As Workbook
        Dim Sheets As New List(Of Worksheet)
        Using Stream = File.Open(FileName, FileMode.Open, FileAccess.Read)
            Using Reader = ExcelDataReader.ExcelReaderFactory.CreateReader(Stream)
                Do
                    Dim Sheet As New Worksheet
                    Dim Row As Integer = 0
                    While Reader.Read()
                        Row += 1
                        For Col = 0 To Reader.FieldCount - 1
                            If Reader.GetValue(Col) IsNot Nothing Then Sheet.Cell(Row, Col + 1).Value = Reader.GetValue(Col)
                        Next
                    End While
                    Sheets.Add(Sheet)
                Loop While Reader.NextResult()
            End Using
        End Using
        Return Activate(New Workbook(Owner, Sheets))
    End Function

    Private Function Activate(ByVal Book As Workbook) As Workbook
        Books.Add(Book)
        Owner.ActiveBook = Book
        Return Book
    End Function
End Class

Public Class Workbook
    Private ReadOnly Owner As Application
    Private ReadOnly Sheets As List(Of Worksheet)

    Friend Sub New(ByVal App As Application, ByVal Content As IEnumerable(Of Worksheet))
        Owner = App
        Sheets = New List(Of Worksheet)(Content)
    End Sub

    Public ReadOnly Property ActiveSheet As Worksheet
        Get
            ' The active sheet here is always the first sheet of the workbook, unlike Excel, where
            ' it is whichever sheet was last activated.
            Return Sheets(0)
        End Get
    End Property

    Public Function Worksheets(ByVal Index As Integer) As Worksheet
        ' Only a 1-based number is accepted here, unlike Excel, which also takes a sheet name.
        Return Sheets(Index - 1)
    End Function

    ''' <summary>
    ''' SaveChanges is ignored and nothing is written to disk, unlike Excel, which saves the
    ''' workbook when it is True.
    ''' </summary>
    Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        Owner.Workbooks.Books.Remove(Me)
    End Sub
End Class

Public Class Window
    Public Property Zoom As Object = 100
End Class

Public Class PageSetup
    Public Property PrintGridlines As Boolean
End Class

Friend Class CellData
    Public Value As Object
    Public ReadOnly Formats As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
End Class

Public Class Worksheet
    Public ReadOnly Property PageSetup As New PageSetup
    Friend ReadOnly CellsByPlace As New Dictionary(Of Tuple(Of Integer, Integer), CellData)
    Friend ReadOnly ColumnWidths As New Dictionary(Of Integer, Object)
    Friend ReadOnly RowHeights As New Dictionary(Of Integer, Object)
    ' Goes up with every change, so that the window knows when to show the sheet again.
    Friend Changes As Integer

    Friend Function Cell(ByVal Row As Integer, ByVal Col As Integer) As CellData
        Dim Place = Tuple.Create(Row, Col)
        If Not CellsByPlace.ContainsKey(Place) Then CellsByPlace(Place) = New CellData
        Changes += 1
        Return CellsByPlace(Place)
    End Function

    Friend Function Peek(ByVal Row As Integer, ByVal Col As Integer) As CellData
        Dim Found As CellData = Nothing
        CellsByPlace.TryGetValue(Tuple.Create(Row, Col), Found)
        Return Found
    End Function

    Public Function Cells(ByVal Row As Integer, ByVal Col As Integer) As Range
        Return New Range(Me, Row, Col, Row, Col)
    End Function

    Public Function Range(ByVal Cell1 As Range, ByVal Cell2 As Range) As Range
        Return New Range(Me, Math.Min(Cell1.Top, Cell2.Top), Math.Min(Cell1.Left, Cell2.Left), Math.Max(Cell1.Top, Cell2.Top), Math.Max(Cell1.Left, Cell2.Left))
    End Function
End Class

Public Class Range
    Private ReadOnly Sheet As Worksheet
    Friend ReadOnly Top, Left, Bottom, Right As Integer
    ' Whole rows and columns accept formats without keeping them.
    Private ReadOnly Whole As Boolean

    Friend Sub New(ByVal Owner As Worksheet, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, Optional ByVal WholeLines As Boolean = False)
        Sheet = Owner
        Top = Row1
        Left = Col1
        Bottom = Row2
        Right = Col2
        Whole = WholeLines
    End Sub

    ''' <summary>
    ''' EntireRow and EntireColumn keep the range's own bounds and only mark it as whole, unlike
    ''' Excel, which returns every cell of those rows or columns; formats set through them are
    ''' dropped rather than applied.
    ''' </summary>
    Public ReadOnly Property EntireRow As Range
        Get
            Return New Range(Sheet, Top, Left, Bottom, Right, True)
        End Get
    End Property

    Public ReadOnly Property EntireColumn As Range
        Get
            Return New Range(Sheet, Top, Left, Bottom, Right, True)
        End Get
    End Property

    ''' <summary>
    ''' Does nothing here, unlike Excel, which resizes the columns or rows to fit their contents.
    ''' </summary>
    Public Sub AutoFit()
    End Sub

    Private Iterator Function Each_() As IEnumerable(Of CellData)
        For Row = Top To Bottom
            For Col = Left To Right
                Yield Sheet.Cell(Row, Col)
            Next
        Next
    End Function

    ''' <summary>
    ''' Only the top-left cell is read, unlike Excel, which returns Null when the cells of the range
    ''' hold different formats.
    ''' </summary>
    Friend Function GetFormat(ByVal Name As String) As Object
        Dim First = Sheet.Peek(Top, Left)
        Dim Found As Object = Nothing
        If First IsNot Nothing Then First.Formats.TryGetValue(Name, Found)
        Return Found
    End Function

    Friend Sub SetFormat(ByVal Name As String, ByVal Value As Object)
        If Whole Then Return
        For Each Cell In Each_()
            Cell.Formats(Name) = Value
        Next
    End Sub

    ' An empty cell reads as Nothing; text is kept as text in a cell formatted "@", else text that
    ' reads as a number is stored as that number, as Excel does with typed entries.
    Public Property Value As Object
        Get
            Dim First = Sheet.Peek(Top, Left)
            Return If(First Is Nothing, Nothing, First.Value)
        End Get
        Set(ByVal NewValue As Object)
            For Each Cell In Each_()
                Dim Number As Double
                If TypeOf NewValue Is String AndAlso CStr(NewValue) = "" Then
                    Cell.Value = Nothing
                ElseIf TypeOf NewValue Is String AndAlso Not (Cell.Formats.ContainsKey("NumberFormat") AndAlso "@".Equals(Cell.Formats("NumberFormat"))) AndAlso Double.TryParse(CStr(NewValue), NumberStyles.Float, CultureInfo.InvariantCulture, Number) Then
                    Cell.Value = Number
                Else
                    Cell.Value = NewValue
                End If
            Next
        End Set
    End Property

    Public Property NumberFormat As Object
        Get
            Return GetFormat("NumberFormat")
        End Get
        Set(ByVal Value As Object)
            SetFormat("NumberFormat", Value)
        End Set
    End Property

    Public Property HorizontalAlignment As Object
        Get
            Return GetFormat("HorizontalAlignment")
        End Get
        Set(ByVal Value As Object)
            SetFormat("HorizontalAlignment", Value)
        End Set
    End Property

    Public Property VerticalAlignment As Object
        Get
            Return GetFormat("VerticalAlignment")
        End Get
        Set(ByVal Value As Object)
            SetFormat("VerticalAlignment", Value)
        End Set
    End Property

    Public Property Orientation As Object
        Get
            Return GetFormat("Orientation")
        End Get
        Set(ByVal Value As Object)
            SetFormat("Orientation", Value)
        End Set
    End Property

    Public Property WrapText As Object
        Get
            Return GetFormat("WrapText")
        End Get
        Set(ByVal Value As Object)
            SetFormat("WrapText", Value)
        End Set
    End Property

    Public Property MergeCells As Object
        Get
            Return GetFormat("MergeCells")
        End Get
        Set(ByVal Value As Object)
            ' Setting this only stores the flag on each cell, unlike Excel, which merges the range
            ' into a single cell.
            SetFormat("MergeCells", Value)
        End Set
    End Property

    Public Property ColumnWidth As Object
        Get
            ' Only the leftmost column's width is returned, unlike Excel, which returns Null for a
            ' range whose columns differ in width.
            Return If(Sheet.ColumnWidths.ContainsKey(Left), Sheet.ColumnWidths(Left), 8.43)
        End Get
        Set(ByVal Value As Object)
            For Col = Left To Right
                Sheet.ColumnWidths(Col) = Value
            Next
        End Set
    End Property

    Public Property RowHeight As Object
        Get
            Return If(Sheet.RowHeights.ContainsKey(Top), Sheet.RowHeights(Top), 15.0)
        End Get
        Set(ByVal Value As Object)
            For Row = Top To Bottom
                Sheet.RowHeights(Row) = Value
            Next
        End Set
    End Property

    Public ReadOnly Property Font As New FormatGroup(Me, "Font.")
    Public ReadOnly Property Interior As New FormatGroup(Me, "Interior.")
End Class

' The Font and the Interior of a range: each property set is kept on the range's cells.
Public Class FormatGroup
    Private ReadOnly Owner As Range
    Private ReadOnly Prefix As String

    Friend Sub New(ByVal Cells As Range, ByVal Group As String)
        Owner = Cells
        Prefix = Group
    End Sub

    Public Property Bold As Object
        Get
            Return Owner.GetFormat(Prefix & "Bold")
        End Get
        Set(ByVal Value As Object)
            Owner.SetFormat(Prefix & "Bold", Value)
        End Set
    End Property

    Public Property Size As Object
        Get
            Return Owner.GetFormat(Prefix & "Size")
        End Get
        Set(ByVal Value As Object)
            Owner.SetFormat(Prefix & "Size", Value)
        End Set
    End Property

    Public Property Color As Object
        Get
            Return Owner.GetFormat(Prefix & "Color")
        End Get
        Set(ByVal Value As Object)
            Owner.SetFormat(Prefix & "Color", Value)
        End Set
    End Property

    Public Property ColorIndex As Object
        Get
            Return Owner.GetFormat(Prefix & "ColorIndex")
        End Get
        Set(ByVal Value As Object)
            Owner.SetFormat(Prefix & "ColorIndex", Value)
        End Set
    End Property
End Class

' The window of a visible Excel: the active sheet's cells with their values, fill colours (from
' the 56 colours of Excel's standard palette) and bold fonts, shown again after each change.
Friend Class SheetWindow
    Inherits Form

    Private Shared ReadOnly Palette As Integer() = {&H0, &HFFFFFF, &HFF0000, &HFF00, &HFF, &HFFFF00, &HFF00FF, &HFFFF, &H800000, &H8000, &H80, &H808000, &H800080, &H8080, &HC0C0C0, &H808080,
        &H9999FF, &H993366, &HFFFFCC, &HCCFFFF, &H660066, &HFF8080, &H66CC, &HCCCCFF, &H80, &HFF00FF, &HFFFF00, &HFFFF, &H800080, &H800000, &H8080, &HFF,
        &HCCFF, &HCCFFFF, &HCCFFCC, &HFFFF99, &H99CCFF, &HFF99CC, &HCC99FF, &HFFCC99, &H3366FF, &H33CCCC, &H99CC00, &HFFCC00, &HFF9900, &HFF6600, &H666699, &H969696,
        &H3366, &H339966, &H3300, &H333300, &H993300, &H993366, &H333399, &H333333}
    Private ReadOnly App As Application
    Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersWidth = 60}
    Private ReadOnly Watch As New Timer With {.Interval = 300}
    Private Shown_ As Worksheet
    Private ShownChanges As Integer = -1

    Friend Sub New(ByVal Owner As Application)
        App = Owner
        Text = "Excel"
        Size = New Size(900, 600)
        Controls.Add(Grid)
        AddHandler Watch.Tick, Sub() ShowSheet()
        Watch.Start()
    End Sub

    Friend Sub ShowSheet()
        Dim Sheet = App.ActiveBook?.ActiveSheet
        If Sheet Is Nothing OrElse (Sheet Is Shown_ And Sheet.Changes = ShownChanges) Then Return
        Shown_ = Sheet
        ShownChanges = Sheet.Changes
        Dim Used = Sheet.CellsByPlace.Where(Function(C) C.Value.Value IsNot Nothing Or C.Value.Formats.ContainsKey("Interior.ColorIndex")).Select(Function(C) C.Key).ToList()
        Grid.RowCount = 0
        Grid.ColumnCount = Math.Max(1, If(Used.Count = 0, 1, Used.Max(Function(P) P.Item2)))
        Grid.RowCount = If(Used.Count = 0, 1, Used.Max(Function(P) P.Item1))
        For Col = 1 To Grid.ColumnCount
            Grid.Columns(Col - 1).HeaderText = If(Col > 26, ChrW(64 + (Col - 1) \ 26), "") & ChrW(65 + (Col - 1) Mod 26)
        Next
        For Row = 1 To Grid.RowCount
            Grid.Rows(Row - 1).HeaderCell.Value = CStr(Row)
        Next
        For Each Place In Used
            Dim Data = Sheet.Peek(Place.Item1, Place.Item2)
            Dim Shown = Grid.Rows(Place.Item1 - 1).Cells(Place.Item2 - 1)
            Shown.Value = Data.Value
            If Data.Formats.ContainsKey("Interior.ColorIndex") Then
                Dim Index = CInt(Data.Formats("Interior.ColorIndex"))
                If Index >= 1 And Index <= 56 Then Shown.Style.BackColor = Color.FromArgb(255, Color.FromArgb(Palette(Index - 1)))
            End If
            If Data.Formats.ContainsKey("Font.Bold") AndAlso CBool(Data.Formats("Font.Bold")) Then Shown.Style.Font = New Font(Grid.Font, FontStyle.Bold)
        Next
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        Watch.Stop()
        MyBase.OnFormClosed(e)
    End Sub
End Class
