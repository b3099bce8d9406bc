' Stand-in for Pabo.Calendar.MonthCalendar, a calendar control that no package registry serves.
' A month grid with the members the calculator calls: SelectDate, SelectedDates and DaySelected
' when the user picks a day; the arrows in the header page through the months. The style members
' the designer sets are kept, and the colours and fonts among them are drawn.
Namespace Pabo.Calendar

    Public Enum mcSelectionMode
        One
    End Enum

    Public Enum mcExtendedSelectionKey
        None
    End Enum

    Public Class DaySelectedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub DaySelectedEventHandler(ByVal sender As Object, ByVal e As DaySelectedEventArgs)

    Public Class ActiveMonthStyle
        Public Property Month As Integer
        Public Property Year As Integer
    End Class

    Public Class TextStyle
        Public Property BackColor1 As Color = SystemColors.ActiveCaption
        Public Property Font As Font
        Public Property TextColor As Color = Color.Black
    End Class

    Public Class DayColors
        Public Property BackColor As Color = Color.LightSteelBlue
        Public Property Border As Color = Color.SteelBlue
    End Class

    Public Class MonthColors
        Public ReadOnly Property Focus As New DayColors
        Public ReadOnly Property Selected As New DayColors
    End Class

    Public Class MonthStyle
        Public Property BackgroundImage As Image
        Public ReadOnly Property Colors As New MonthColors
        Public Property DateFont As Font
        Public Property TextFont As Font
    End Class

    Public Class MonthCalendar
        Inherits Control

        Private _selected As Date = Date.Today
        Private _shown As Date = New Date(Date.Today.Year, Date.Today.Month, 1)

        Public ReadOnly Property ActiveMonth As New ActiveMonthStyle
        Public ReadOnly Property Footer As New TextStyle
        Public ReadOnly Property Header As New TextStyle
        Public ReadOnly Property Month As New MonthStyle
        Public ReadOnly Property Weekdays As New TextStyle
        Public ReadOnly Property Weeknumbers As New TextStyle
        Public Property BorderColor As Color
        Public Property BorderStyle As ButtonBorderStyle
        Public Property Culture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
        Public Property ExtendedSelectionKey As mcExtendedSelectionKey
        Public Property ImageList As ImageList
        Public Property MaxDate As Date = Date.MaxValue
        Public Property MinDate As Date = Date.MinValue
        Public Property SelectionMode As mcSelectionMode

        Public Event DaySelected As DaySelectedEventHandler

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            ' Fills the panel it sits in, whatever the scaling of the fonts on this system.
            Dock = DockStyle.Fill
        End Sub

        Public ReadOnly Property SelectedDates() As Date()
            Get
                Return New Date() {_selected}
            End Get
        End Property

        ''' <summary>
        ''' Selects the day and shows its month.
        ''' </summary>
        Public Sub SelectDate(ByVal aDate As Date)
            _selected = aDate.Date
            _shown = New Date(aDate.Year, aDate.Month, 1)
            Invalidate()
        End Sub

        Private ReadOnly Property HeaderHeight() As Integer
            Get
                Return Font.Height + 6
            End Get
        End Property

        ''' <summary>
        ''' The cell of a day of the shown month: row 0 is the weekday names, rows 1 to 6 the weeks.
        ''' </summary>
        Private Function Cell(ByVal row As Integer, ByVal col As Integer) As Rectangle
            Dim w As Integer = Width \ 7, h As Integer = (Height - HeaderHeight) \ 7
            Return New Rectangle(col * w, HeaderHeight + row * h, w, h)
        End Function

        Private Function FirstShownDay() As Date
            Return _shown.AddDays(-CInt(_shown.DayOfWeek))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim dateFont As Font = If(Month.DateFont, Font)
            Using sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                Dim head As New Rectangle(0, 0, Width, HeaderHeight)
                Using b As New SolidBrush(Header.BackColor1)
                    g.FillRectangle(b, head)
                End Using
                Using b As New SolidBrush(Header.TextColor)
                    g.DrawString(_shown.ToString("MMMM yyyy", Culture), If(Header.Font, Font), b, head, sf)
                    g.DrawString("<", Font, b, New Rectangle(0, 0, 16, HeaderHeight), sf)
                    g.DrawString(">", Font, b, New Rectangle(Width - 16, 0, 16, HeaderHeight), sf)
                End Using
                Using b As New SolidBrush(Weekdays.TextColor)
                    For col As Integer = 0 To 6
                        g.DrawString(Culture.DateTimeFormat.GetShortestDayName(CType(col, DayOfWeek)), If(Weekdays.Font, Font), b, Cell(0, col), sf)
                    Next
                End Using
                Dim day As Date = FirstShownDay()
                For row As Integer = 1 To 6
                    For col As Integer = 0 To 6
                        Dim r As Rectangle = Cell(row, col)
                        If day = _selected Then
                            Using b As New SolidBrush(Month.Colors.Selected.BackColor)
                                g.FillRectangle(b, r)
                            End Using
                            Using p As New Pen(Month.Colors.Selected.Border)
                                g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                            End Using
                        End If
                        g.DrawString(day.Day.ToString, dateFont, If(day.Month = _shown.Month, Brushes.Black, Brushes.Gray), r, sf)
                        day = day.AddDays(1)
                    Next
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Y < HeaderHeight Then
                If e.X < 16 Then _shown = _shown.AddMonths(-1)
                If e.X > Width - 16 Then _shown = _shown.AddMonths(1)
                Invalidate()
                Return
            End If
            Dim w As Integer = Width \ 7, h As Integer = (Height - HeaderHeight) \ 7
            Dim row As Integer = (e.Y - HeaderHeight) \ h, col As Integer = Math.Min(6, e.X \ w)
            If row < 1 OrElse row > 6 Then Return
            Dim picked As Date = FirstShownDay().AddDays((row - 1) * 7 + col)
            If picked < MinDate OrElse picked > MaxDate Then Return
            SelectDate(picked)
            RaiseEvent DaySelected(Me, New DaySelectedEventArgs)
        End Sub
    End Class

End Namespace
