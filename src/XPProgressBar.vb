' A WinForms user control that paints its own progress bar: a white background with clipped
' corners, a vertical-gradient fill whose width is proportional to Value's place between Minimum
' and Maximum, optional white dashes over the fill, and a beveled gray border. Every property
' setter and OnResize call Invalidate, so any change leads to OnPaint, and each path through
' OnPaint ends in drawBorder. The Value, Minimum and Maximum setters clamp or move the other
' fields so that Minimum <= Value <= Maximum after each set.
Option Strict On
Imports System.Drawing

Public Class XPProgressBar
    Inherits System.Windows.Forms.UserControl

#Region " Variables "
    Private _Value As Double = 0
    Private _Minimum As Double = 0
    Private _Maximum As Double = 100
    Private _FillStyle As FillStyles = FillStyles.Solid
    Private _BarColor As Color = Color.Green
    Private _BorderColor As Color = Color.Black
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' All drawing depends on Width and Height, so a resize must repaint.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        Me.Invalidate()
    End Sub

#Region " Properties "
    Public Property ProgressBarColor() As Color
        Get
            Return _BarColor
        End Get
        Set(ByVal Value As Color)
            _BarColor = Value
            Me.Invalidate()
        End Set
    End Property

    Public Enum FillStyles
        Solid = 0
        Dashed = 1
    End Enum

    Public Property FillStyle() As FillStyles
        Get
            Return _FillStyle
        End Get

        Set(ByVal Value As FillStyles)
            _FillStyle = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property Value() As Double
        Get
            Value = _Value
        End Get
        Set(ByVal Value As Double)
            ' Out-of-range values are clamped rather than rejected: with range 0 to 100, setting
            ' 150 stores 100.
            If Value < Me.Minimum Then
                Value = Me.Minimum
            ElseIf Value > Me.Maximum Then
                Value = Me.Maximum
            Else
                Value = Value
            End If
            _Value = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property Minimum() As Double
        Get
            Minimum = _Minimum
        End Get

        Set(ByVal Value As Double)
            ' Raising Minimum past Maximum pulls Maximum up to it, and pulls Value up too, so the
            ' order in which bounds are set changes the outcome: with Maximum 100, setting Minimum
            ' to 200 makes the range 200 to 200.
            _Minimum = Value
            If _Minimum > _Maximum Then
                _Maximum = _Minimum
            End If
            If _Minimum > _Value Then
                _Value = _Minimum
            End If
            Me.Invalidate()
        End Set
    End Property

    Public Property Maximum() As Double
        Get
            Return _Maximum
        End Get

        Set(ByVal Value As Double)
            ' Lowering Maximum pulls Value down first, then Minimum if needed, which keeps Value
            ' inside the range.
            _Maximum = Value
            If _Maximum < _Value Then
                _Value = _Maximum
            End If
            If _Maximum < _Minimum Then
                _Minimum = _Maximum
            End If
            Me.Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return _BorderColor
        End Get

        Set(ByVal Value As Color)
            _BorderColor = Value
            Me.Invalidate()
        End Set
    End Property

#End Region

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim leftX As Integer = 1, topY As Integer = 1
        Dim w As Integer = Me.Width - 1, h As Integer = Me.Height - 1
        ' Twelve points outline the background inset by one pixel, with each corner cut back two
        ' pixels.
        Dim points As Point() = New Point(11) {New Point(leftX + 2, topY), New Point(w - 2, topY), New Point(w - 1, topY + 1), New Point(w, topY + 2), New Point(w, h - 3), New Point(w - 1, h - 2), New Point(w - 2, h - 1), New Point(leftX + 2, h), _
         New Point(leftX + 1, h - 2), New Point(leftX, h - 3), New Point(leftX, topY + 2), New Point(leftX + 1, topY + 1)}
        Dim path As New System.Drawing.Drawing2D.GraphicsPath()
        path.AddLines(points)

        Dim fillArea As New Region(path)
        e.Graphics.FillRegion(Brushes.White, fillArea)
        fillArea.Dispose()
        path.Dispose()

        ' An empty range or a Value at Minimum draws only the border, which also keeps the width
        ' calculation below from dividing by zero.
        If _Maximum = _Minimum OrElse _Value = _Minimum Then
            drawBorder(e.Graphics)
            Return
        End If

        ' The fill width is the control width scaled by Value's share of the range. With Width
        ' 331, range 0 to 100 and Value 50, 165.5 is rounded by CLng to 166.
        Dim barWidth As Long = CLng(Me.Width * (_Value - _Minimum) / (_Maximum - _Minimum))

        ' A very small share of the range can round to zero pixels, leaving nothing to fill.
        If barWidth = 0 Then
            drawBorder(e.Graphics)
            Return
        End If

        ' The width is rounded up to the next multiple of 8 so the fill ends on a dash boundary:
        ' 166 leaves 6, so it becomes 168.
        If (barWidth Mod 8) <> 0 Then
            Dim delta As Long = barWidth Mod 8
            barWidth = barWidth + (8 - delta)
        End If
        Dim rect As New Rectangle(3, 2, CInt(barWidth), Me.Height - 4)
        ' At 90 degrees the gradient runs top to bottom. The blend below keeps the colour near
        ' white at the top and bottom edges and full bar colour through the middle band.
        Dim gradient As New Drawing2D.LinearGradientBrush(rect, Color.White, _BarColor, 90.0F)
        Dim relativeIntensities As Single() = New Single() {0.1F, 1.0F, 1.0F, 1.0F, 1.0F, 0.85F, 0.1F}
        Dim relativePositions As Single() = New Single() {0.0F, 0.2F, 0.5F, 0.5F, 0.5F, 0.8F, 1.0F}

        Dim blend As New Drawing2D.Blend()
        blend.Factors = relativeIntensities
        blend.Positions = relativePositions
        gradient.Blend = blend

        e.Graphics.FillRectangle(gradient, rect)
        gradient.Dispose()

        Dim stepWidth As Integer = 8
        ' Since barWidth is a multiple of 8 the division is exact: 168 gives 21 steps, and the
        ' loop draws 22 full-height lines at x = 3, 11, ... 171.
        Dim steps As Integer = CInt(barWidth / stepWidth)
        Dim penColor As Color = Color.White
        Select Case _FillStyle
            Case FillStyles.Dashed
                Dim i As Integer
                Using linePen As New Pen(penColor, 2)
                    For i = 0 To steps
                        e.Graphics.DrawLine(linePen, (stepWidth * i) + 3, 0, (stepWidth * i) + 3, Me.Height)
                    Next i
                End Using
        End Select

        Me.drawBorder(e.Graphics)

    End Sub

    ''' <summary>
    ''' Tension 0 makes DrawCurve draw straight segments: p1 closes the gray outline, and p2 with
    ''' the vertical line adds a light-gray inner highlight along the top and left edges.
    ''' </summary>
    Protected Sub drawBorder(ByVal g As Graphics)

        Dim r As Rectangle = Me.ClientRectangle
        Dim w As Integer = r.Width, h As Integer = r.Height

        Dim p1 As Point() = New Point(12) {New Point(1, 2), New Point(2, 1), New Point(3, 0), New Point(w - 4, 0), New Point(w - 3, 1), New Point(w - 2, 2), New Point(w - 2, h - 3), New Point(w - 3, h - 2), _
         New Point(w - 4, h - 1), New Point(3, h - 1), New Point(2, h - 2), New Point(1, h - 3), New Point(1, 2)}
        Dim p2 As Point() = New Point(5) {New Point(2, 2), New Point(3, 1), New Point(4, 1), New Point(w - 5, 1), New Point(w - 4, 1), New Point(w - 3, 2)}

        g.DrawCurve(Pens.Gray, p1, 0)
        g.DrawCurve(Pens.LightGray, p2, 0)
        g.DrawLine(Pens.LightGray, 2, 2, 2, h - 3)

    End Sub

End Class
