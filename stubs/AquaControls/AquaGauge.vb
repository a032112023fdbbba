' Stand-in for the third-party meter control AquaControls.AquaGauge, which no package registry serves.
' It has only the members that Form1 uses and draws a plain round gauge from them.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class AquaGauge
    Inherits UserControl

    Private _value, _minValue, _maxValue As Single, _glossiness As Single
    Private _threshold1Start, _threshold1Stop, _threshold2Start, _threshold2Stop, _digitalValue As Single
    Private _decimalPlaces, _dialAlpha, _rimAlpha, _digitalValueBackAlpha As Integer
    Private _scaleFontSizeDivider, _noOfDivisions, _noOfSubDivisions, _dialTextVOffset As Integer
    Private _dialColor, _dialBorderColor, _rimColor, _scaleColor, _pointerColor, _dialTextColor As Color
    Private _digitalValueColor, _digitalValueBackColor, _threshold1Color, _threshold2Color As Color
    Private _dialText As String
    Private _dialTextFont As Font = Control.DefaultFont
    Private _digitalValueVisible As Boolean

    Public Property DigitalValueDecimalPlaces As Integer
    Public Property ValueToDigital As Boolean

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Private Sub Change(Of T)(ByRef field As T, value As T)
        field = value
        Invalidate()
    End Sub

    Public Property Value As Single
        Get
            Return _value
        End Get
        Set(value As Single)
            If ValueToDigital Then _digitalValue = value
            Change(_value, value)
        End Set
    End Property

    Public Property MinValue As Single
        Get
            Return _minValue
        End Get
        Set(value As Single)
            Change(_minValue, value)
        End Set
    End Property

    Public Property MaxValue As Single
        Get
            Return _maxValue
        End Get
        Set(value As Single)
            Change(_maxValue, value)
        End Set
    End Property

    Public Property Glossiness As Single
        Get
            Return _glossiness
        End Get
        Set(value As Single)
            Change(_glossiness, value)
        End Set
    End Property

    Public Property Threshold1Start As Single
        Get
            Return _threshold1Start
        End Get
        Set(value As Single)
            Change(_threshold1Start, value)
        End Set
    End Property

    Public Property Threshold1Stop As Single
        Get
            Return _threshold1Stop
        End Get
        Set(value As Single)
            Change(_threshold1Stop, value)
        End Set
    End Property

    Public Property Threshold2Start As Single
        Get
            Return _threshold2Start
        End Get
        Set(value As Single)
            Change(_threshold2Start, value)
        End Set
    End Property

    Public Property Threshold2Stop As Single
        Get
            Return _threshold2Stop
        End Get
        Set(value As Single)
            Change(_threshold2Stop, value)
        End Set
    End Property

    Public Property DigitalValue As Single
        Get
            Return _digitalValue
        End Get
        Set(value As Single)
            Change(_digitalValue, value)
        End Set
    End Property

    Public Property DecimalPlaces As Integer
        Get
            Return _decimalPlaces
        End Get
        Set(value As Integer)
            Change(_decimalPlaces, value)
        End Set
    End Property

    Public Property DialAlpha As Integer
        Get
            Return _dialAlpha
        End Get
        Set(value As Integer)
            Change(_dialAlpha, value)
        End Set
    End Property

    Public Property RimAlpha As Integer
        Get
            Return _rimAlpha
        End Get
        Set(value As Integer)
            Change(_rimAlpha, value)
        End Set
    End Property

    Public Property DigitalValueBackAlpha As Integer
        Get
            Return _digitalValueBackAlpha
        End Get
        Set(value As Integer)
            Change(_digitalValueBackAlpha, value)
        End Set
    End Property

    Public Property ScaleFontSizeDivider As Integer
        Get
            Return _scaleFontSizeDivider
        End Get
        Set(value As Integer)
            Change(_scaleFontSizeDivider, value)
        End Set
    End Property

    Public Property NoOfDivisions As Integer
        Get
            Return _noOfDivisions
        End Get
        Set(value As Integer)
            Change(_noOfDivisions, value)
        End Set
    End Property

    Public Property NoOfSubDivisions As Integer
        Get
            Return _noOfSubDivisions
        End Get
        Set(value As Integer)
            Change(_noOfSubDivisions, value)
        End Set
    End Property

    Public Property DialTextVOffset As Integer
        Get
            Return _dialTextVOffset
        End Get
        Set(value As Integer)
            Change(_dialTextVOffset, value)
        End Set
    End Property

    Public Property DialColor As Color
        Get
            Return _dialColor
        End Get
        Set(value As Color)
            Change(_dialColor, value)
        End Set
    End Property

    Public Property DialBorderColor As Color
        Get
            Return _dialBorderColor
        End Get
        Set(value As Color)
            Change(_dialBorderColor, value)
        End Set
    End Property

    Public Property RimColor As Color
        Get
            Return _rimColor
        End Get
        Set(value As Color)
            Change(_rimColor, value)
        End Set
    End Property

    Public Property ScaleColor As Color
        Get
            Return _scaleColor
        End Get
        Set(value As Color)
            Change(_scaleColor, value)
        End Set
    End Property

    Public Property PointerColor As Color
        Get
            Return _pointerColor
        End Get
        Set(value As Color)
            Change(_pointerColor, value)
        End Set
    End Property

    Public Property DialTextColor As Color
        Get
            Return _dialTextColor
        End Get
        Set(value As Color)
            Change(_dialTextColor, value)
        End Set
    End Property

    Public Property DigitalValueColor As Color
        Get
            Return _digitalValueColor
        End Get
        Set(value As Color)
            Change(_digitalValueColor, value)
        End Set
    End Property

    Public Property DigitalValueBackColor As Color
        Get
            Return _digitalValueBackColor
        End Get
        Set(value As Color)
            Change(_digitalValueBackColor, value)
        End Set
    End Property

    Public Property Threshold1Color As Color
        Get
            Return _threshold1Color
        End Get
        Set(value As Color)
            Change(_threshold1Color, value)
        End Set
    End Property

    Public Property Threshold2Color As Color
        Get
            Return _threshold2Color
        End Get
        Set(value As Color)
            Change(_threshold2Color, value)
        End Set
    End Property

    Public Property DialText As String
        Get
            Return _dialText
        End Get
        Set(value As String)
            Change(_dialText, value)
        End Set
    End Property

    Public Property DialTextFont As Font
        Get
            Return _dialTextFont
        End Get
        Set(value As Font)
            Change(_dialTextFont, value)
        End Set
    End Property

    Public Property DigitalValueVisible As Boolean
        Get
            Return _digitalValueVisible
        End Get
        Set(value As Boolean)
            Change(_digitalValueVisible, value)
        End Set
    End Property

    ' Angle in degrees (clockwise from 3 o'clock) of a value on the 270° scale; outside the range it stops at an end.
    Private Function Angle(v As Single) As Single
        Dim span As Single = If(MaxValue = MinValue, 1, MaxValue - MinValue)
        Return 135 + 270 * Math.Min(1, Math.Max(0, (v - MinValue) / span))
    End Function

    Private Shared Function At(center As PointF, radius As Single, degrees As Single) As PointF
        Dim a As Double = degrees * Math.PI / 180
        Return New PointF(center.X + radius * CSng(Math.Cos(a)), center.Y + radius * CSng(Math.Sin(a)))
    End Function

    Private Sub Band(g As Graphics, center As PointF, radius As Single, start As Single, [stop] As Single, color As Color)
        If start = [stop] Then Return
        Dim a As Single = Angle(Math.Min(start, [stop])), sweep As Single = Angle(Math.Max(start, [stop])) - a
        If sweep <= 0 Then Return
        Using p As New Pen(color, radius / 10)
            g.DrawArc(p, center.X - radius, center.Y - radius, 2 * radius, 2 * radius, a, sweep)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        Dim r As Single = Math.Min(Width, Height) / 2.0F - 2
        If r < 20 Then Return
        Dim c As New PointF(Width / 2.0F, Height / 2.0F)
        Dim d As Single = r * 0.93F
        Using rim As New SolidBrush(Color.FromArgb(RimAlpha, RimColor)), dial As New SolidBrush(Color.FromArgb(DialAlpha, DialColor)), border As New Pen(DialBorderColor, 2)
            g.FillEllipse(rim, c.X - r, c.Y - r, 2 * r, 2 * r)
            g.FillEllipse(dial, c.X - d, c.Y - d, 2 * d, 2 * d)
            g.DrawEllipse(border, c.X - d, c.Y - d, 2 * d, 2 * d)
        End Using
        Band(g, c, d * 0.8F, Threshold1Start, Threshold1Stop, Threshold1Color)
        Band(g, c, d * 0.8F, Threshold2Start, Threshold2Stop, Threshold2Color)

        Dim divisions As Integer = Math.Max(1, NoOfDivisions)
        Using tick As New Pen(ScaleColor, Math.Max(1, d / 100)), scaleBrush As New SolidBrush(ScaleColor),
              scaleFont As New Font(Font.FontFamily, CSng(Math.Max(1, Width / Math.Max(1, ScaleFontSizeDivider))), GraphicsUnit.Pixel)
            For i As Integer = 0 To divisions
                Dim v As Single = MinValue + (MaxValue - MinValue) * i / divisions
                g.DrawLine(tick, At(c, d * 0.74F, Angle(v)), At(c, d * 0.88F, Angle(v)))
                Dim text As String = Math.Round(v, 2).ToString()
                Dim size As SizeF = g.MeasureString(text, scaleFont)
                Dim p As PointF = At(c, d * 0.6F, Angle(v))
                g.DrawString(text, scaleFont, scaleBrush, p.X - size.Width / 2, p.Y - size.Height / 2)
                If i = divisions Then Exit For
                For j As Integer = 1 To NoOfSubDivisions
                    Dim s As Single = v + (MaxValue - MinValue) / divisions * j / (NoOfSubDivisions + 1)
                    g.DrawLine(tick, At(c, d * 0.8F, Angle(s)), At(c, d * 0.88F, Angle(s)))
                Next
            Next
        End Using

        If Not String.IsNullOrEmpty(DialText) Then
            Using b As New SolidBrush(DialTextColor)
                Dim size As SizeF = g.MeasureString(DialText, DialTextFont)
                g.DrawString(DialText, DialTextFont, b, c.X - size.Width / 2, c.Y + d * 0.25F + DialTextVOffset)
            End Using
        End If
        If DigitalValueVisible Then
            Using digitalFont As New Font(Font.FontFamily, d / 7, FontStyle.Bold, GraphicsUnit.Pixel),
                  back As New SolidBrush(Color.FromArgb(DigitalValueBackAlpha, DigitalValueBackColor)), fore As New SolidBrush(DigitalValueColor)
                Dim text As String = DigitalValue.ToString("F" & Math.Max(0, DecimalPlaces))
                Dim box As New RectangleF(c.X - d * 0.35F, c.Y + d * 0.45F, d * 0.7F, d * 0.22F)
                g.FillRectangle(back, box)
                Dim size As SizeF = g.MeasureString(text, digitalFont)
                g.DrawString(text, digitalFont, fore, c.X - size.Width / 2, box.Y + (box.Height - size.Height) / 2)
            End Using
        End If

        Dim a As Single = Angle(Value)
        Dim pointer() As PointF = {At(c, d * 0.78F, a), At(c, d * 0.04F, a + 90), At(c, d * 0.12F, a + 180), At(c, d * 0.04F, a - 90)}
        Using b As New SolidBrush(PointerColor), outline As New Pen(ScaleColor)
            g.FillPolygon(b, pointer)
            g.DrawPolygon(outline, pointer)
        End Using

        If Glossiness > 0 Then
            Dim gloss As New RectangleF(c.X - d * 0.8F, c.Y - d * 0.95F, d * 1.6F, d * 0.9F)
            Dim alpha As Integer = CInt(Math.Min(255, Glossiness * 2.55F))
            Using b As New LinearGradientBrush(gloss, Color.FromArgb(alpha, Color.White), Color.FromArgb(0, Color.White), LinearGradientMode.Vertical)
                g.FillEllipse(b, gloss)
            End Using
        End If
    End Sub
End Class
