' Draws a depth chart directly onto the form: depth labels on the left, a Total Abundance column
' at x=100, and one column per listed taxon every 80 pixels to its right. LoadBugsToPlotList reads
' the plot list, bar colour and bar thickness from CurrentHisto.hst. DefineBoxes then builds a
' scale textbox with "-" and "+" buttons above each column. DrawBox draws each column: CaptureData
' reads the project file into shared depth and value arrays, and DrawPreviewCurve turns those
' arrays into horizontal bars. GraphMode, BoxLeft, MaxX_Scale and CurrentTaxon are fields, so they
' must be set before each DrawBox call. Anything drawn is lost on a repaint, so RefreshAllCurves
' redraws it all.
Imports System.IO
Public Class frmAbundHisto
    ''' <summary>
    ''' Pixels per unit of depth, BoxHeight divided by the depth span of the captured samples.
    ''' </summary>
    Dim MultYFactor As Single
    Dim TopUserDepth As Integer
    Dim NumSamp As Integer
    Dim Mindepth As Integer
    ''' <summary>
    ''' RefreshAllCurves uses this as its loop counter, and the scale handlers and GROUP mode in
    ''' CaptureData overwrite it, so its value never carries over safely between these methods.
    ''' </summary>
    Dim I As Integer    'This is a general purpose index that is Array specific (ie. a global)
    ''' <summary>
    ''' Slot 0 of these arrays is never filled by CaptureData: samples are numbered from 1 to
    ''' NumSamp, and the zeroed slots 0 and NumSamp+1 become zero-length bars at the top and bottom
    ''' of a column.
    ''' </summary>
    Dim SampleDepth(1000) As Double
    Dim Calculated_Y(1000) As Double
    Dim XPt(1000) As Double
    Dim myPoints() As Point
    Dim Samples(1000) As String
    Dim CurrentTaxon As String
    ''' <summary>
    ''' One of "SCALE", "TOTABUND", "TAXON" or "GROUP"; it selects what CaptureData sums for each
    ''' sample and which title DrawBox writes.
    ''' </summary>
    Dim GraphMode As String
    Dim LocalMousePosition As Point
    Dim DepthRange As Single
    Dim GroupID As String
    Dim BarThickness As Integer = 5
    Dim BarColor As String = "Black"
    Dim myFillBrush As New SolidBrush(Color.White)
    Dim myBoxBrush As New SolidBrush(Color.Black)
    Dim myLineBrush As New SolidBrush(Color.Blue)
    Dim myBlackBrush As New SolidBrush(Color.Black)
    Dim myHistoBarPen As New Pen(Color.Black, BarThickness)
    Dim myBoxPen As New Pen(Color.Black, 2)
    Dim myFont As New System.Drawing.Font("Times new roman", 14, FontStyle.Bold, GraphicsUnit.Point)
    ''' <summary>
    ''' Index 0 of these control arrays belongs to the Total Abundance column, and index n belongs
    ''' to SpecList(n-1). The arrays hold indexes 0 to 100.
    ''' </summary>
    Dim txtScale(100) As TextBox
    Dim ButScaleDown(100) As Button
    Dim ButScaleUp(100) As Button
    Dim BoxTop As Integer = 70
    Dim BoxLeft As Integer = 100
    ''' <summary>
    ''' Horizontal step between columns. It must match the step DefineBoxes uses, so that the scale
    ''' controls sit above their own columns.
    ''' </summary>
    Dim NextColX_Offset As Integer = 80
    Dim BoxWidth As Integer = 75
    Dim CurrentColumnNumber As Integer = 1
    ''' <summary>
    ''' Left edge of each taxon column as set by the last RefreshAllCurves; HandleTextChanged reads
    ''' it back to redraw a single column in place.
    ''' </summary>
    Dim ColumnX_Positions(100) As Object
    Dim MaxX_Scale As Single

    Private Sub frmAbundHisto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The definition grid is given 100 rows before the list is loaded, because
        ' LoadBugsToPlotList writes rows by index and does not add rows.
        frmAbundHistDefinition.dgvBugsToPlot.RowCount = 100
        ' The plotting height follows the window height at load time, leaving 150 pixels for the
        ' controls and margins.
        BoxHeight = Me.Height - 150
        ' The flag stops a second load from rebuilding the list and controls while the form is
        ' still open; FormClosing clears it.
        If AbundHistoFormLoadedAlready = False Then
            LoadBugsToPlotList()
            DefineBoxes()
            AbundHistoFormLoadedAlready = True
        End If
    End Sub

    Private Sub frmAbundHisto_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The columns are drawn on the window itself, so they can only be drawn once it is shown.
        RefreshAllCurves()
    End Sub

    Private Sub txtTopUserDepth_TextChanged(sender As Object, e As EventArgs) Handles txtTopUserDepth.TextChanged
        ' Val returns 0 for text that is not numeric, so the saved depth becomes 0 rather than
        ' raising an error.
        SavedFromDepth = CInt(Val(txtTopUserDepth.Text))
    End Sub

    Private Sub txtBaseUserDepth_TextChanged(sender As Object, e As EventArgs) Handles txtBaseUserDepth.TextChanged
        SavedToDepth = CInt(Val(txtBaseUserDepth.Text))
    End Sub
    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        RefreshAllCurves()
    End Sub
    Public Sub RefreshAllCurves()
        Dim SpecIndex As Integer
        ' Waiting paints are done and the window is painted first, so nothing drawn earlier, or
        ' covered since, is left over and nothing painted later wipes the columns.
        Application.DoEvents()
        Me.Refresh()
        'Redraw total abundance box
        DrawScale()
        DrawTotAbund()
        ' Column I+1 shows SpecList(I). DrawTotAbund has just reset BoxLeft to 100, so the first
        ' taxon column lands at 180, then 260, and so on, matching the positions set by
        ' DefineBoxes.
        For I = 0 To NumSpec - 1
            GraphMode = "TAXON"
            BoxLeft += NextColX_Offset
            ColumnX_Positions(I + 1) = BoxLeft  'Save the Left position of the box we are drawing
            MaxX_Scale = Val(txtScale(I + 1).Text)
            CurrentTaxon = Trim(SpecList(I))
            DrawBox()
        Next I
    End Sub

    Private Sub cmdDefinitions_Click(sender As Object, e As EventArgs) Handles cmdDefinitions.Click
        frmAbundHistDefinition.ShowDialog()
        ' The dialog may have changed the list or scales, so every column is redrawn after it
        ' closes.
        RefreshAllCurves()
    End Sub
    Public Sub LoadBugsToPlotList()
        Dim SpecCode As String
        Dim HistoData() As String   '0=SpecCode, 1=MaxX_Scale
        Dim BoxHeader() As String
        ' Any failure while reading the file, such as a missing second field on a line, jumps to
        ' L4, which closes the file and reports the error number.
        On Error GoTo L4
        NumSpec = 0

        If File.Exists(BugWinDir & "\CurrentHisto.hst") = False Then Exit Sub
        'Load in bar color and bar width
        Dim myReader As StreamReader
        myReader = New StreamReader(BugWinDir & "\CurrentHisto.hst")
        ' The first line holds the bar colour in its second field and the second line holds the
        ' bar thickness; each line after that is a species code followed by its scale and a third
        ' value for the grid.
        BoxHeader = Split(myReader.ReadLine, ",")
        frmAbundHistDefinition.cboBarColor.Text = BoxHeader(1)
        BarColor = BoxHeader(1)
        BoxHeader = Split(myReader.ReadLine, ",")
        frmAbundHistDefinition.txtBarThickness.Text = BoxHeader(1)
        BarThickness = BoxHeader(1)
        'Load in species name and scale
        Do While myReader.Peek <> -1
            HistoData = Split(myReader.ReadLine, ",")
            ' Lines with an empty first field are skipped and do not take up a grid row.
            If Trim(HistoData(0)) <> "" Then
                frmAbundHistDefinition.dgvBugsToPlot.Rows(NumSpec).Cells(0).Value = HistoData(0)
                frmAbundHistDefinition.dgvBugsToPlot.Rows(NumSpec).Cells(1).Value = HistoData(1)
                frmAbundHistDefinition.dgvBugsToPlot.Rows(NumSpec).Cells(2).Value = HistoData(2)
                SpecList(NumSpec) = HistoData(0)
                NumSpec += 1
            End If
        Loop
        myHistoBarPen.Width = BarThickness
        ' Only these four colour names are recognised, in any letter case; any other name leaves
        ' the pen colour it already had.
        Select Case UCase(BarColor)
            Case "BLACK"
                myHistoBarPen.Color = Color.Black
            Case "GREEN"
                myHistoBarPen.Color = Color.Green
            Case "BLUE"
                myHistoBarPen.Color = Color.Blue
            Case "RED"
                myHistoBarPen.Color = Color.Red
        End Select
        myReader.Close()
        Exit Sub
L4:
        If myReader IsNot Nothing Then myReader.Close()
        MsgBox("Error loading list of bugs for histograms. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Public Sub DefineBoxes()
        Dim I As Integer
        'Remove the boxes of the previous plot list
        For I = 0 To 100
            If txtScale(I) IsNot Nothing Then txtScale(I).Dispose()
            If ButScaleDown(I) IsNot Nothing Then ButScaleDown(I).Dispose()
            If ButScaleUp(I) IsNot Nothing Then ButScaleUp(I).Dispose()
        Next I
        BoxLeft = 100
        ' The loop runs NumSpec+1 times, because index 0 is the extra Total Abundance control set.
        For I = 0 To NumSpec
            'Define index boxes that have "+" and "-" buttons
            txtScale(I) = New System.Windows.Forms.TextBox
            ButScaleDown(I) = New System.Windows.Forms.Button
            ButScaleUp(I) = New System.Windows.Forms.Button
            'Assign internal name
            txtScale(I).Name = String.Format("box{0}", I.ToString)
            ButScaleDown(I).Name = String.Format("butdn{0}", I.ToString)
            ButScaleUp(I).Name = String.Format("butup{0}", I.ToString)
            If I = 0 Then
                ' The total abundance column starts with a scale of 1000; each taxon column takes
                ' the scale stored in column 1 of its grid row.
                txtScale(I).Text = "1000"
            Else
                txtScale(I).Text = frmAbundHistDefinition.dgvBugsToPlot.Rows(I - 1).Cells(1).Value
            End If
            ButScaleDown(I).Text = "-"
            ButScaleUp(I).Text = "+"
            txtScale(I).TextAlign = HorizontalAlignment.Center
            ButScaleDown(I).TextAlign = System.Drawing.ContentAlignment.TopCenter
            ButScaleUp(I).TextAlign = System.Drawing.ContentAlignment.TopCenter
            'Position the boxes
            txtScale(I).Location = New Point(BoxLeft + 20, 30)
            ButScaleDown(I).Location = New Point(BoxLeft + 1, 30)
            ButScaleUp(I).Location = New Point(BoxLeft + 51, 30)
            'Size the boxes
            txtScale(I).Size = New Size(30, 18)
            ButScaleDown(I).Size = New Size(18, 22)
            ButScaleUp(I).Size = New Size(18, 22)
            'Border Style
            txtScale(I).BorderStyle = BorderStyle.Fixed3D
            'Add the boxes
            Me.Controls.Add(txtScale(I))
            Me.Controls.Add(ButScaleDown(I))
            Me.Controls.Add(ButScaleUp(I))
            'Handlers 
            AddHandler txtScale(I).TextChanged, AddressOf HandleTextChanged
            AddHandler ButScaleDown(I).Click, AddressOf All_Buttons_Click
            AddHandler ButScaleUp(I).Click, AddressOf All_Buttons_Click

            BoxLeft += NextColX_Offset
        Next I
    End Sub
    Private Sub All_Buttons_Click(sender As Object, e As EventArgs)
        Dim ButtonString As String
        'Get the name of the textbox and the index number that comes after
        ButtonString = sender.name & " "
        ' A space is appended so that Substring(5, 2) never runs past the end for a one-digit
        ' index: "butup3 " gives "3 ", and Val returns 3; "butdn12" gives 12.
        I = Val(ButtonString.Substring(5, 2))   'Pick up index number
        If ButtonString.Substring(0, 5) = "butup" Then
            ' "+" multiplies the scale by 10 and "-" divides it by 10 with a floor of 1; for
            ' example 100 goes to 10, then 1, then stays at 1. Scales already below 1 are left
            ' alone. Each change of text fires HandleTextChanged, which redraws the column.
            If Val(txtScale(I).Text) >= 1 Then
                txtScale(I).Text = Val(txtScale(I).Text) * 10
            End If
        Else
            If Val(txtScale(I).Text) >= 1 Then
                txtScale(I).Text = Val(txtScale(I).Text) / 10
                If Val(txtScale(I).Text) < 1 Then txtScale(I).Text = 1
            End If
        End If

    End Sub
    Public Sub HandleTextChanged(sender As Object, e As EventArgs)
        Dim TextBoxString As String
        TextBoxString = sender.name & " "
        ' The same two-character suffix trick as the buttons: "box7 " gives index 7.
        I = Val(TextBoxString.Substring(3, 2))  'Pick up index number
        If I = 0 Then
            ' Index 0 is the total abundance column, which is always drawn at x=100.
            BoxLeft = 100
            MaxX_Scale = Val(txtScale(I).Text)
            GraphMode = "TOTABUND"
            DrawBox()
        Else
            BoxLeft = ColumnX_Positions(I)
            CurrentTaxon = Trim(SpecList(I - 1))
            MaxX_Scale = Val(txtScale(I).Text)
            GraphMode = "TAXON"
            DrawBox()
            ' The new scale is written back to the grid and saved, so it is kept for the next time
            ' the list is loaded.
            frmAbundHistDefinition.dgvBugsToPlot.Rows(I - 1).Cells(1).Value = MaxX_Scale
            frmAbundHistDefinition.SaveList()
        End If
    End Sub
    Public Sub RefreshIndividualColum()

    End Sub
    Public Sub CaptureData()
        Dim NextLine As String
        Dim FalseColon As String
        Dim TotalLineInfo As String
        Dim InfoFileName As String
        Dim CountingField As String
        Dim StartContingField As Short
        Dim CountingNumber As Integer
        Dim ListOfGroups() As String
        Dim TotScale As Integer
        Dim NumBugs As Short
        On Error GoTo L1
        ' The arrays are zeroed before each capture, so values from an earlier taxon or a longer
        ' depth range cannot carry over into this one.
        Array.Clear(SampleDepth, 0, SampleDepth.Length)
        Array.Clear(XPt, 0, XPt.Length)
        Array.Clear(Samples, 0, Samples.Length)
        NumSamp = 0
        Dim myReader As New StreamReader(BugWinDir & "\" + Project)
        Do While myReader.Peek <> -1
            NextLine = myReader.ReadLine
            If Trim(NextLine) <> "" Then
                ' A line starting with "@" opens a new sample and holds its depth. The lines after
                ' it, up to a line starting with ".", list the bugs counted at that depth.
                If NextLine.Substring(0, 1) = "@" Then  'capture depth
                    FalseColon = Trim(Mid(NextLine, 2))
                    'If within Depth Range, capture depth and set NumSamp as the index
                    If Val(FalseColon) >= Val(txtTopUserDepth.Text) Then
                        ' A base depth of 0 means no lower limit. Otherwise reading stops at the
                        ' first sample deeper than the base; for example, with top 100 and base
                        ' 500, depths 50 and 520 are both left out.
                        If Val(txtBaseUserDepth.Text) <> 0 And (Val(FalseColon) > Val(txtBaseUserDepth.Text)) Then Exit Do
                        NumSamp += 1
                        Samples(NumSamp) = FalseColon
                        CountingNumber = 0
                        SampleDepth(NumSamp) = Val(FalseColon)
                        'Capture abundance for this depth
                        If GraphMode <> "SCALE" Then
                            While myReader.Peek <> -1
                                NextLine = myReader.ReadLine
                                If Trim(NextLine) <> "" Then
                                    If NextLine.Substring(0, 1) = "." Then Exit While
                                    If (GraphMode = "TAXON" AndAlso (NextLine.Substring(0, 1) = "=" Or NextLine.Substring(0, 1) = "-")) Then
                                        ' The bug name sits in the 32 characters after the prefix
                                        ' character, and the count is the number read by Val just
                                        ' after the first "[".
                                        CountingField = Mid(NextLine, 2, 32)
                                        StartContingField = InStr(NextLine, "[")
                                        CountingNumber = Val(Mid(NextLine, StartContingField + 1))    'Capture abundance of this bug
                                        If Trim(CountingField) = CurrentTaxon Then
                                            XPt(NumSamp) = CountingNumber
                                            ' Once the taxon is found, its count is stored and
                                            ' control returns to the outer loop, skipping the
                                            ' TotScale assignment below. If the taxon is absent
                                            ' from a sample, that sample gets 0.
                                            Continue Do
                                        End If
                                    End If 'GraphMode = "TAXON"
                                    If GraphMode = "TOTABUND" Then
                                        ' Total abundance sums only lines starting with "=", while
                                        ' a taxon search also matches lines starting with "-".
                                        If NextLine.Substring(0, 1) = "=" Then
                                            CountingField = Mid(NextLine, 2, 32)
                                            StartContingField = InStr(NextLine, "[")
                                            CountingNumber = Val(Mid(NextLine, StartContingField + 1))    'Capture abundance of this bug
                                            NumBugs += 1
                                            TotScale = TotScale + CountingNumber
                                        End If
                                    End If
                                    If GraphMode = "GROUP" Then
                                        ' In GROUP mode, a line's count is added when GroupID
                                        ' occurs within the 10 characters starting at column 53.
                                        CountingField = Mid(NextLine, 53, 10)
                                        I = InStr(CountingField, GroupID)
                                        StartContingField = InStr(NextLine, "[")
                                        CountingNumber = Val(Mid(NextLine, StartContingField + 1))    'Capture abundance of this bug
                                        If I Then
                                            TotScale = TotScale + CountingNumber
                                        End If
                                    End If
                                End If 'Trim(NextLine) <> ""
                            End While
                            XPt(NumSamp) = TotScale
                            TotScale = 0
                        End If
                    End If
                End If
            End If
        Loop
        ' An empty or zero top depth is replaced by the first captured depth, and an empty or zero
        ' base by the last one. Setting these texts also updates SavedFromDepth and SavedToDepth
        ' through their change handlers.
        If Val(txtTopUserDepth.Text) = 0 Then
            txtTopUserDepth.Text = SampleDepth(1)
        End If
        If Val(txtBaseUserDepth.Text) = 0 Then
            txtBaseUserDepth.Text = SampleDepth(NumSamp)
        End If
        myReader.Close()
        Exit Sub
L1:
        If myReader IsNot Nothing Then myReader.Close()
        MsgBox("Error capturing data for Abundance curve. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    Public Sub DrawScale()
        On Error GoTo L0
        Dim myPoint As Point
        Dim ScaleFont As New Font("Tahoma", 8)
        Dim myGraphics As Graphics
        myGraphics = Graphics.FromHwnd(Me.Handle)
        GraphMode = "SCALE"
        CaptureData()       '<--- Get depths
        ' Get coordinates for the top left corner of the first plotting box (SampleDepth(1))
        Dim BoxTop_Y As New Single
        BoxTop_Y = BoxTop
        ' The captured span maps onto BoxHeight, so the shallowest sample lies at BoxTop and the
        ' deepest at BoxTop+BoxHeight.
        DepthRange = SampleDepth(NumSamp) - SampleDepth(1)
        MultYFactor = BoxHeight / DepthRange
        Mindepth = SampleDepth(1)
        Dim Axis_X As New Single
        Dim Axis_Y As New Single
        Axis_X = 20
        'Find the closest increment of 100 less than Min depth
        Dim RoundIncrement As Integer
        ' For example, a minimum depth of 250 gives 200, so the first label is 300. With a span
        ' from 250 to 1450 and a BoxHeight of 600, MultYFactor is 0.5 and the label is placed at
        ' 70 + 50*0.5 - 4 = 91.
        RoundIncrement = Int(Mindepth * 0.01) * 100
        Axis_Y = BoxTop_Y + ((Mindepth - RoundIncrement) * -MultYFactor - 4)
        Dim I As Integer
        I = RoundIncrement + 100
        ' Labels are placed every 100 depth units up to the deepest captured sample; the -4 raises
        ' each label so its text is centred on its depth.
        Do While I <= Val(Samples(NumSamp))
            Axis_Y = BoxTop_Y + ((Mindepth - I) * -MultYFactor - 4)
            myGraphics.DrawString(I, ScaleFont, Brushes.Black, New PointF(Axis_X, Axis_Y))
            I += 100
        Loop
        myGraphics.Dispose()
        ScaleFont.Dispose()
        Exit Sub
L0:
        If myGraphics IsNot Nothing Then myGraphics.Dispose()
        If ScaleFont IsNot Nothing Then ScaleFont.Dispose()
        MsgBox("Error drawing scale. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub frmAbundHisto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clearing the flag lets the next opening of the form reload the plot list and rebuild the
        ' scale controls.
        AbundHistoFormLoadedAlready = False
        Me.Dispose()
    End Sub
    Public Sub DrawTotAbund()
        GraphMode = "TOTABUND"
        BoxLeft = 100
        MaxX_Scale = Val(txtScale(0).Text)
        ' A scale of 0, from an empty or non-numeric box, falls back to 1000, the same default
        ' DefineBoxes gives this column.
        If MaxX_Scale = 0 Then MaxX_Scale = 1000
        DrawBox()
    End Sub
    Public Sub DrawBox()
        On Error GoTo L0
        Dim myGraphics As Graphics
        myGraphics = Graphics.FromHwnd(Me.Handle)
        ' The white fill wipes whatever was drawn in this column before; the rectangle extends 8
        ' pixels above BoxTop and 12 below the plotting height.
        Dim rec As New Rectangle(BoxLeft - 1, BoxTop - 8, BoxWidth, BoxHeight + 20)
        'Draws the graph container
        myGraphics.FillRectangle(myFillBrush, rec)
        myGraphics.DrawRectangle(myBoxPen, rec)
        'Draws the graph title
        myGraphics.TranslateTransform(BoxLeft + 68, BoxTop + 250)
        myGraphics.RotateTransform(90)
        If GraphMode = "TOTABUND" Then
            CaptureData()   'Capture total abundance area
            DrawPreviewCurve()
            myGraphics.DrawString("Total Abundance", myFont, myBlackBrush, New Point(0, 0))
        Else
            ' Any mode other than TOTABUND is drawn as a taxon column for CurrentTaxon, so GROUP
            ' mode never reaches CaptureData from here.
            GraphMode = "TAXON"
            CaptureData()
            DrawPreviewCurve()
            myGraphics.DrawString(CurrentTaxon, myFont, myBlackBrush, New Point(0, 0))
        End If
        myGraphics.ResetTransform()
        myGraphics.Dispose()
        Exit Sub
L0:
        MsgBox("Error in DrawBox.  " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    Private Sub DrawPreviewCurve()
        On Error GoTo L0
        Dim myGraphics As Graphics
        myGraphics = Graphics.FromHwnd(Me.Handle)
        Mindepth = CInt(SampleDepth(1))
        ' A scale of 0 falls back to 100 here, avoiding a division by zero in BoxWidthFactor.
        If MaxX_Scale = 0 Then MaxX_Scale = 100
        DepthRange = SampleDepth(NumSamp) - SampleDepth(1)
        MultYFactor = BoxHeight / DepthRange
        Dim BoxIndex As Integer
        Dim X_Value As Single
        Dim X_NewValue As Single
        Dim Y_Value As Single
        ' Pixels per unit of abundance: with BoxWidth 75 and a scale of 100, a count of 40 gives a
        ' bar 30 pixels long.
        Dim BoxWidthFactor As Single = BoxWidth / MaxX_Scale
        Dim BoxLeft_X As Single = BoxLeft
        Dim BoxTop_Y As Single = BoxTop
        'Draw start of curve
        ReDim myPoints(NumSamp + 1)
        myPoints(0) = New Point(BoxLeft_X, BoxTop_Y)

        For BoxIndex = 0 To NumSamp + 1

            X_Value = BoxLeft_X + (XPt(BoxIndex) * BoxWidthFactor)
            'Make curves on end of scale so line goes all the way to right edge of box
            If X_Value >= BoxLeft_X + (BoxWidth - 2) Then X_Value = BoxLeft_X + BoxWidth - 5
            X_NewValue = X_Value
            If BoxIndex = 0 Then
                Y_Value = BoxTop_Y
            ElseIf BoxIndex = NumSamp + 1 Then
                Y_Value = BoxTop_Y + BoxHeight  'Since right at edge ...draw this point at bottom edge of box
            Else
                ' Depth grows downward, so a sample 100 units below the shallowest one sits
                ' 100*MultYFactor pixels below BoxTop.
                Y_Value = BoxTop_Y + ((Mindepth - SampleDepth(BoxIndex)) * (-MultYFactor))
                Calculated_Y(BoxIndex) = Y_Value
            End If
            myPoints(BoxIndex) = New Point(X_Value, Y_Value)
            ' Each bar is a horizontal line from the left edge of the box, drawn with the colour
            ' and thickness loaded from CurrentHisto.hst.
            myGraphics.DrawLine(myHistoBarPen, BoxLeft_X, Y_Value, X_NewValue, Y_Value)
        Next BoxIndex
        'Draw end of curve that is contained by the box
        myPoints(NumSamp + 1) = New Point(BoxLeft_X, BoxTop_Y + BoxHeight)
        myGraphics.Dispose()
        Exit Sub
L0:
        MsgBox("Error in DrawPreviewCurve.  " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
End Class
