' Stand-in for the AnalogClock control, which no package registry serves. A clock face drawing
' its numerals and the hour, minute and second hands for Time, with the style properties the
' calculator's designer sets.
Imports System.Drawing.Drawing2D

Namespace AnalogClock

    Public Enum TickStyle
        None
    End Enum

    Public Class AnalogClock
        Inherits Control

        Private _time As Date

        Public Property DrawDropShadow As Boolean
        Public Property DrawHourHand As Boolean = True
        Public Property DrawHourHandShadow As Boolean
        Public Property DrawMinuteHand As Boolean = True
        Public Property DrawMinuteHandShadow As Boolean
        Public Property DrawRim As Boolean
        Public Property DrawSecondHand As Boolean = True
        Public Property DrawSecondHandShadow As Boolean
        Public Property DropShadowColor As Color = Color.Black
        Public Property DropShadowOffset As Point
        Public Property FaceColorHigh As Color = Color.White
        Public Property FaceColorLow As Color = Color.White
        Public Property FaceGradientMode As LinearGradientMode
        Public Property FaceImage As Image
        Public Property HourHandColor As Color = Color.Black
        Public Property HourHandDropShadowColor As Color = Color.Gray
        Public Property MinuteHandColor As Color = Color.Black
        Public Property MinuteHandDropShadowColor As Color = Color.Gray
        Public Property MinuteHandTickStyle As TickStyle
        Public Property NumeralColor As Color = Color.Black
        Public Property RimColorHigh As Color = Color.RoyalBlue
        Public Property RimColorLow As Color = Color.SkyBlue
        Public Property RimGradientMode As LinearGradientMode
        Public Property SecondHandColor As Color = Color.Red
        Public Property SecondHandDropShadowColor As Color = Color.Gray
        Public Property SecondHandEndCap As LineCap
        Public Property SecondHandTickStyle As TickStyle

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
        End Sub

        Public Property Time() As Date
            Get
                Return _time
            End Get
            Set(ByVal value As Date)
                _time = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim d As Integer = Math.Min(Width, Height) - 8
            If d <= 0 Then Return
            Dim face As New Rectangle((Width - d) \ 2, (Height - d) \ 2, d, d)
            Dim c As New PointF(face.X + d / 2.0F, face.Y + d / 2.0F)
            If DrawRim Then
                Using b As New LinearGradientBrush(face, RimColorHigh, RimColorLow, RimGradientMode)
                    g.FillEllipse(b, face)
                End Using
                face.Inflate(-d \ 20, -d \ 20)
            End If
            If FaceColorHigh.A > 0 OrElse FaceColorLow.A > 0 Then
                Using b As New LinearGradientBrush(face, FaceColorHigh, FaceColorLow, FaceGradientMode)
                    g.FillEllipse(b, face)
                End Using
            End If
            If FaceImage IsNot Nothing Then g.DrawImage(FaceImage, face)
            Dim r As Single = face.Width / 2.0F
            Using b As New SolidBrush(NumeralColor)
                Using sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    For n As Integer = 1 To 12
                        Dim p As PointF = Tip(c, n * 30, r * 0.8F)
                        g.DrawString(n.ToString, Font, b, p, sf)
                    Next
                End Using
            End Using
            Dim hours As Double = (_time.Hour Mod 12) + _time.Minute / 60.0
            Dim minutes As Double = _time.Minute + _time.Second / 60.0
            If DrawHourHand Then Hand(g, c, hours * 30, r * 0.5F, 5, HourHandColor, HourHandDropShadowColor, DrawHourHandShadow, LineCap.Round)
            If DrawMinuteHand Then Hand(g, c, minutes * 6, r * 0.7F, 3, MinuteHandColor, MinuteHandDropShadowColor, DrawMinuteHandShadow, LineCap.Round)
            If DrawSecondHand Then Hand(g, c, _time.Second * 6, r * 0.75F, 1, SecondHandColor, SecondHandDropShadowColor, DrawSecondHandShadow, SecondHandEndCap)
        End Sub

        Private Sub Hand(ByVal g As Graphics, ByVal c As PointF, ByVal degrees As Double, ByVal length As Single, ByVal width As Single, _
                         ByVal color As Color, ByVal shadow As Color, ByVal drawShadow As Boolean, ByVal cap As LineCap)
            If drawShadow Then
                Dim sc As New PointF(c.X + DropShadowOffset.X, c.Y + DropShadowOffset.Y)
                Using p As New Pen(shadow, width)
                    g.DrawLine(p, sc, Tip(sc, degrees, length))
                End Using
            End If
            Using p As New Pen(color, width) With {.StartCap = LineCap.Round, .EndCap = cap}
                g.DrawLine(p, c, Tip(c, degrees, length))
            End Using
        End Sub

        ''' <summary>
        ''' The point at a distance from the centre, clockwise from twelve o'clock.
        ''' </summary>
        Private Shared Function Tip(ByVal c As PointF, ByVal degrees As Double, ByVal length As Single) As PointF
            Dim a As Double = (degrees - 90) * Math.PI / 180
            Return New PointF(CSng(c.X + length * Math.Cos(a)), CSng(c.Y + length * Math.Sin(a)))
        End Function
    End Class

End Namespace
