' Stand-in for the Queens_ImageControl picture viewer control, which cannot be had here. It shows
' its Image at ZoomFactor, moved by Origin; the mouse wheel zooms when ZoomOnMouseWheel is set,
' dragging with PanButton pans when PanMode is set, and StretchImageToFit fits the whole picture.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Queens_ImageControl

    Public Class ImageControl
        Inherits Control

        Private ImageShown As Image
        Private Zoom As Double = 1
        Private TopLeft As Point
        Private Stretch As Boolean
        Private DragStart As Point
        Public Property initialimage As Image
        Public Property BorderStyle As BorderStyle
        Public Property PanButton As MouseButtons = MouseButtons.Left
        Public Property PanMode As Boolean = True
        Public Property ScrollbarsVisible As Boolean
        Public Property ZoomOnMouseWheel As Boolean = True

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property Image As Image
            Get
                Return ImageShown
            End Get
            Set(ByVal Value As Image)
                ImageShown = If(Value, initialimage)
                TopLeft = Point.Empty
                Invalidate()
            End Set
        End Property

        Public Property ZoomFactor As Double
            Get
                Return Zoom
            End Get
            Set(ByVal Value As Double)
                If Value > 0 Then Zoom = Value
                Invalidate()
            End Set
        End Property

        Public Property Origin As Point
            Get
                Return TopLeft
            End Get
            Set(ByVal Value As Point)
                TopLeft = Value
                Invalidate()
            End Set
        End Property

        Public Property StretchImageToFit As Boolean
            Get
                Return Stretch
            End Get
            Set(ByVal Value As Boolean)
                Stretch = Value
                Invalidate()
            End Set
        End Property

        ' The rectangle the picture is drawn in, in the control's coordinates.
        Public Function ImageBounds() As Rectangle
            If ImageShown Is Nothing Then Return Rectangle.Empty
            If Stretch Then
                Dim Scale As Double = Math.Min(ClientSize.Width / ImageShown.Width, ClientSize.Height / ImageShown.Height)
                Return New Rectangle(0, 0, CInt(ImageShown.Width * Scale), CInt(ImageShown.Height * Scale))
            End If
            Return New Rectangle(-TopLeft.X, -TopLeft.Y, CInt(ImageShown.Width * Zoom), CInt(ImageShown.Height * Zoom))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ImageShown IsNot Nothing Then e.Graphics.DrawImage(ImageShown, ImageBounds())
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If ZoomOnMouseWheel Then ZoomFactor = If(e.Delta > 0, Zoom * 1.25, Zoom / 1.25)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            DragStart = e.Location
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If PanMode AndAlso e.Button = PanButton Then
                Origin = New Point(TopLeft.X - (e.X - DragStart.X), TopLeft.Y - (e.Y - DragStart.Y))
                DragStart = e.Location
            End If
        End Sub
    End Class

End Namespace
