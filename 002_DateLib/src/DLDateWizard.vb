' Keeps one base date, plus an hour, minute and second taken separately from the clock, and
' answers calendar, workday and fiscal-quarter questions about it or moves it. The constructors
' accept several input forms and check them through DLDateFunctions. If a check fails they fall
' back to the current date and time and record that in a flag. A twelve-entry table of fiscal
' months and their calendar years, built from the first fiscal month relative to the base date,
' backs every quarter query. The Add methods, the BaseDate setter and the single-workday steppers
' rebuild that table by reassigning FirstFiscalMonth.
Option Explicit On
Option Strict On


Public Class DLDateWizard

  'base date elements
  Private _dteBaseDate As Date
  ''' <summary>
  ''' Hour, minute and second come from the clock through SetTimestamp, not from the base date's own
  ''' time part. CurrentTimestamp formats them, so they stay fixed until ResetTimestamp is called.
  ''' </summary>
  Private _intBaseHour As Integer
  Private _intBaseMinute As Integer
  Private _intBaseSecond As Integer


  'fiscal variables
  Private _intQtr_Month() As Integer
  ''' <summary>
  ''' Parallel to _intQtr_Month and sized to twelve by SetDefaultFiscalYear. Entry i holds the
  ''' calendar year of the i-th fiscal month, entry 0 is the first fiscal month, and indices 0-2,
  ''' 3-5, 6-8 and 9-11 form quarters one to four.
  ''' </summary>
  Private _intQtr_Year() As Integer

  'other variables
  Private _blnSetDefaultBasedate As Boolean = False

  'constants
  Const strFIFTEEN As String = "15"
  ''' <summary>
  ''' String forms are passed as day parts to BuildDate, and the zero is turned into the padding
  ''' character for fixed-width numbers.
  ''' </summary>
  Const strFORWARD_SLASH As String = "/"
  Const strONE As String = "1"
  Const strPOUND_SIGN As String = "#"
  Const strZERO As String = "0"


  'defaults
  Private intDefaultFirstFiscalMonth As Integer = 1


  ''' <summary>
  ''' The base date has to be set before SetDefaultFiscalYear, because the FirstFiscalMonth setter
  ''' it calls reads BaseMonthNumber and BaseYear.
  ''' </summary>
  Public Sub New()

    'create a simple wizard object with the system date and time, and defaults
    SetDefaultBaseDate()

    'set default fiscal year values

    SetDefaultFiscalYear()

  End Sub

  Public Sub New(ByVal baseDate As Date)

    'create a simple wizard object with a specified base date, and defaults
    If IsDate(baseDate) Then
      ' The given date is used as it is, time part included, while the separate timestamp is taken
      ' from the clock.
      _dteBaseDate = baseDate
      SetTimestamp()
    Else
      SetDefaultBaseDate()
    End If


    'set default fiscal year values
    SetDefaultFiscalYear()

  End Sub

  Public Sub New(ByVal baseMonth As Integer)

    Dim lclDateLib As New DLDateFunctions

    'create a simple wizard object with some part of the data, and defaults
    With lclDateLib
      ' Only the month comes from the caller; the day is fixed at 1 and the year is the current
      ' one.
      If .GoodDateElements(baseMonth, 1, Now.Year) = True Then
        _dteBaseDate = lclDateLib.BuildDate(baseMonth.ToString, strONE, Now.Year.ToString)
        SetTimestamp()
      Else
        ' Rejected elements leave the object on today's date and time, with UsedDefaultDate
        ' returning True.
        SetDefaultBaseDate()
      End If
    End With

    lclDateLib = Nothing

    'set default fiscal year values
    SetDefaultFiscalYear()

  End Sub

  Public Sub New(ByVal baseMonth As Integer, ByVal baseYear As Integer)

    Dim lclDateLib As New DLDateFunctions

    'create a simple wizard object with some part of the data, and defaults
    With lclDateLib
      ' Builds the first day of the given month and year, or falls back to now when
      ' GoodDateElements rejects them.
      If .GoodDateElements(baseMonth, 1, baseYear) = True Then
        _dteBaseDate = lclDateLib.BuildDate(baseMonth.ToString, strONE, baseYear.ToString)
        SetTimestamp()
      Else
        SetDefaultBaseDate()
      End If
    End With

    lclDateLib = Nothing

    'set default fiscal year values
    SetDefaultFiscalYear()

  End Sub

  Public Sub New(ByVal baseMonth As Integer, ByVal baseDay As Integer, ByVal baseYear As Integer)

    Dim lclDateLib As New DLDateFunctions

    'create a simple wizard object with some part of the data, and defaults
    With lclDateLib
      ' All three parts must pass GoodDateElements together; otherwise nothing from the arguments
      ' is used.
      If .GoodDateElements(baseMonth, baseDay, baseYear) = True Then
        _dteBaseDate = lclDateLib.BuildDate(baseMonth.ToString, baseDay.ToString, baseYear.ToString)
        SetTimestamp()
      Else
        SetDefaultBaseDate()
      End If
    End With

    lclDateLib = Nothing

    'set default fiscal year values
    SetDefaultFiscalYear()

  End Sub

  ''' <summary>
  ''' Defaults are set first, so a week outside 1-4, a weekday outside 0-6 or a rejected month or
  ''' year still leaves a usable object flagged as default. The timestamp always stays the one taken
  ''' by SetDefaultBaseDate.
  ''' </summary>
  Public Sub New(ByVal baseMonth As Integer, ByVal baseOrdinalWeek As Integer, ByVal baseWeekday As Integer, ByVal baseYear As Integer)

    'pre-set default values
    SetDefaultBaseDate()
    SetDefaultFiscalYear()

    Select Case baseOrdinalWeek
      Case 1, 2, 3, 4
        Select Case baseWeekday
          Case 0 To 6

            Dim lclDateLib As New DLDateFunctions

            'create a simple wizard object with some part of the data, and defaults
            With lclDateLib
              If .GoodDateElements(baseMonth, 1, baseYear) = True Then
                ' Moving to day 1 of the target month is needed first, because
                ' SetOrdinalWeekAndDay searches from FirstDateInMonth of the current base date.
                _dteBaseDate = lclDateLib.BuildDate(baseMonth.ToString, strONE, baseYear.ToString)
                SetOrdinalWeekAndDay(baseOrdinalWeek, baseWeekday)
                ' The fiscal table was built against today's month during the defaults, so it is
                ' rebuilt for the new base month before the flag is cleared.
                SetDefaultFiscalYear()
                _blnSetDefaultBasedate = False
              End If
            End With

            lclDateLib = Nothing

        End Select
    End Select

  End Sub

  Public Sub New(ByVal sortDate As String)

    'pre-set default values
    SetDefaultBaseDate()
    SetDefaultFiscalYear()

    ' Only an eight-character numeric string is parsed; any other length or content keeps the
    ' default date.
    If sortDate.Length = 8 Then
      If IsNumeric(sortDate) Then
        Dim lclDateLib As New DLDateFunctions
        Dim baseDay As Integer
        Dim baseMonth As Integer
        Dim baseYear As Integer

        ' The layout read is four year digits, then two month digits, then two day digits, which
        ' matches what SortDateString produces for four-digit years.
        baseMonth = CInt(sortDate.Substring(4, 2))
        baseDay = CInt(sortDate.Substring(6, 2))
        baseYear = CInt(sortDate.Substring(0, 4))

        'create a simple wizard object with some part of the data, and defaults
        With lclDateLib
          If .GoodDateElements(baseMonth, baseDay, baseYear) = True Then
            _dteBaseDate = lclDateLib.BuildDate(baseMonth.ToString, baseDay.ToString, baseYear.ToString)
            ' Rebuilds the fiscal table against the parsed month, because the one built from the
            ' default date may give other years.
            SetDefaultFiscalYear()
            _blnSetDefaultBasedate = False
          End If
        End With

        lclDateLib = Nothing
      End If
    End If

  End Sub

  Public Sub New(ByVal julianDate As Long)

    Dim lclDateLib As New DLDateFunctions

    Dim lclDate As Date

    ' On True, the lclDate handed to GoodJulianDate becomes the base date; on False the current
    ' date and time are used.
    If lclDateLib.GoodJulianDate(julianDate, lclDate) = True Then
      _dteBaseDate = lclDate
      SetTimestamp()
    Else
      SetDefaultBaseDate()
    End If

    lclDateLib = Nothing

    'set default fiscal year values
    SetDefaultFiscalYear()

  End Sub

  Public Sub New(ByVal julianDay As Int16)

    Dim lclDateLib As DLDateFunctions
    Dim lclJulianDate As Long
    Dim lclDate As Date
    ' The current year is followed by the day number padded to three digits, so day 45 gives the
    ' year followed by 045, which is then checked like the Long form.
    Dim workString As New System.Text.StringBuilder(Now.Year.ToString)

    With workString
      .Append(julianDay.ToString.PadLeft(3, CChar(strZERO)))
      lclJulianDate = CLng(.ToString)
    End With

    lclDateLib = New DLDateFunctions
    If lclDateLib.GoodJulianDate(lclJulianDate, lclDate) = True Then
      _dteBaseDate = lclDate
      SetTimestamp()
    Else
      SetDefaultBaseDate()
    End If
    lclDateLib = Nothing

    'set default fiscal year values
    SetDefaultFiscalYear()

  End Sub


  'add to base date
  Public Sub AddDays(ByVal numberOfDays As Integer)

    Dim intOldBaseMonth As Integer
    Dim intOldBaseYear As Integer

    ' Zero returns at once, so the fiscal table is not rebuilt.
    If numberOfDays = 0 Then Exit Sub

    ' Month and year are captured before the move so the fiscal table is rebuilt only when the
    ' move crosses into another month or year. Reassigning FirstFiscalMonth its own value
    ' recomputes the years against the new base.
    intOldBaseMonth = Me.BaseMonthNumber
    intOldBaseYear = Me.BaseYear

    _dteBaseDate = _dteBaseDate.AddDays(numberOfDays)

    If Me.BaseMonthNumber <> intOldBaseMonth OrElse Me.BaseYear <> intOldBaseYear Then
      FirstFiscalMonth = _intQtr_Month(0)
    End If

  End Sub

  'add workdays to base date
  Public Sub AddWorkdays(ByVal numberOfWorkdays As Integer, Optional ByVal datesToSkip() As Date = Nothing)

    Dim intStepNumber As Integer
    Dim intCounter As Integer
    Dim intOldBaseMonth As Integer
    Dim intOldBaseYear As Integer
    Dim blnSkipDate As Boolean
    Dim lclDateLib As DLDateFunctions
    Dim intCounter2 As Integer

    ' Counts only days that IsWorkday accepts and that are not in datesToSkip, moving one calendar
    ' day at a time in the sign's direction.
    If numberOfWorkdays = 0 Then Exit Sub

    'determine direction of travel
    Select Case numberOfWorkdays
      Case Is > 0
        intStepNumber = 1
      Case Is < 0
        intStepNumber = -1
        ' Made positive so the same upward counter serves both directions, while intStepNumber
        ' keeps the direction.
        numberOfWorkdays = numberOfWorkdays * -1
      Case Else
        Exit Sub
    End Select

    'so if we are going backwards intstepnumber will be negative

    intOldBaseMonth = Me.BaseMonthNumber
    intOldBaseYear = Me.BaseYear

    intCounter = 0
    lclDateLib = New DLDateFunctions
    Do
      ' Each step goes through AddDays, so the fiscal table already follows every month crossing
      ' during the walk.
      Me.AddDays(intStepNumber)

      'now check if we have hit a work day first
      If lclDateLib.IsWorkday(CInt(_dteBaseDate.DayOfWeek)) = True Then

        'now check if date is in the skip array
        blnSkipDate = False

        If datesToSkip IsNot Nothing Then

          'user wants to skip a list of dates - run through them and if we are on
          'a day that is to be skipped then skip it
          For intCounter2 = 0 To datesToSkip.GetUpperBound(0)
            ' DateDiff by day compares calendar days, so a skip date matches the base date
            ' whatever the time parts of the two values are.
            If IsDate(datesToSkip(intCounter2)) Then

              'check the current date
              If DateDiff(DateInterval.Day, _dteBaseDate, datesToSkip(intCounter2)) = 0 Then
                'we have a hit - the new base date is a date we want to skip
                blnSkipDate = True
                Exit For
              End If

            End If
          Next

          ' A skipped day is passed over without counting. With a target of 1, if the first
          ' workday reached is listed, the walk ends on the next workday that is not listed.
          If blnSkipDate = True Then
            'we hit a date that is to be skipped
          Else
            'we have hit a normal work day
            intCounter += 1
            If intCounter >= numberOfWorkdays Then
              Exit Do
            End If
          End If

        Else
          'no dates are bieng skipped - even with the direction of travel we have hit the number of workdays we want
          intCounter += 1
          If intCounter >= numberOfWorkdays Then
            Exit Do
          End If
        End If

      End If

    Loop

    lclDateLib = Nothing

    ' Compares against the month and year from before the whole walk, not the last single step.
    If Me.BaseMonthNumber <> intOldBaseMonth OrElse Me.BaseYear <> intOldBaseYear Then
      FirstFiscalMonth = _intQtr_Month(0)
    End If

  End Sub

  'add months to base  date
  Public Sub AddMonths(ByVal numberOfMonths As Integer, Optional ByVal lastDayInMonth As Boolean = False)

    ' Date.AddMonths clamps the day to the target month's length, so day 31 moved into a 30-day
    ' month lands on day 30.
    If numberOfMonths = 0 Then Exit Sub

    _dteBaseDate = _dteBaseDate.AddMonths(numberOfMonths)

    If lastDayInMonth = True Then
      ' LastDateInMonth is read after the move, so it gives the last day of the new month.
      _dteBaseDate = LastDateInMonth
    End If

    ' Always rebuilt here, because any nonzero month count changes the base month.
    FirstFiscalMonth = _intQtr_Month(0)

  End Sub

  'add years to base date
  Public Sub AddYears(ByVal numberOfYears As Integer)

    If numberOfYears = 0 Then Exit Sub

    ' Date.AddYears turns day 29 of February into day 28 when the target year is not a leap year.
    _dteBaseDate = _dteBaseDate.AddYears(numberOfYears)
    FirstFiscalMonth = _intQtr_Month(0)

  End Sub

  ''' <summary>
  ''' Takes the clock time again without touching the base date.
  ''' </summary>
  Public Sub ResetTimestamp()
    SetTimestamp()
  End Sub

  ''' <summary>
  ''' Walks forward from day 1 until DLDateFunctions.IsWorkday accepts the day of week.
  ''' </summary>
  Public Sub SetFirstWorkdayInMonth()
    Dim lclDate As Date
    Dim lclDateLib As New DLDateFunctions

    'get first date in month
    lclDate = FirstDateInMonth

    'is it's day of the week a workday?
    Do Until lclDateLib.IsWorkday(CInt(lclDate.DayOfWeek)) = True
      'increment date
      lclDate = lclDate.AddDays(1)
    Loop

    lclDateLib = Nothing

    _dteBaseDate = lclDate

  End Sub

  ''' <summary>
  ''' Mirror of SetFirstWorkdayInMonth that walks backwards from the month's last day.
  ''' </summary>
  Public Sub SetLastWorkdayInMonth()
    Dim lclDate As Date
    Dim lclDateLib As New DLDateFunctions

    'get last date in month
    lclDate = LastDateInMonth

    'is it's day of the week a workday?
    Do Until lclDateLib.IsWorkday(CInt(lclDate.DayOfWeek)) = True
      'decrement date
      lclDate = lclDate.AddDays(-1)
    Loop

    lclDateLib = Nothing

    _dteBaseDate = lclDate

  End Sub

  Public Sub SetNextWorkday()

    Dim intOldBaseMonth As Integer
    Dim intOldBaseYear As Integer

    intOldBaseMonth = Me.BaseMonthNumber
    intOldBaseYear = Me.BaseYear

    Dim lclDateLib As New DLDateFunctions

    ' The result of NextWorkdate replaces the base date, and the fiscal table follows it if the
    ' month or year changed.
    _dteBaseDate = lclDateLib.NextWorkdate(_dteBaseDate, True)

    lclDateLib = Nothing

    If Me.BaseMonthNumber <> intOldBaseMonth OrElse Me.BaseYear <> intOldBaseYear Then
      FirstFiscalMonth = _intQtr_Month(0)
    End If

  End Sub

  Public Sub SetNthDayInMonth(ByVal dayNumber As Integer)

    ' Keeps the base month and year. A day below 1 or above NumberOfDaysInMonth leaves the base
    ' date unchanged.
    Select Case dayNumber
      Case Is >= 1
        If dayNumber <= NumberOfDaysInMonth Then
          Dim lclDateLib As New DLDateFunctions
          _dteBaseDate = lclDateLib.BuildDate(me.BaseMonthNumber.ToString, dayNumber.ToString, me.BaseYear.ToString)
          lclDateLib = Nothing
        End If
    End Select


  End Sub

  Public Sub SetNthWorkdayInMonth(ByVal workdayNumber As Integer)
    Dim lclDate As Date
    Dim intCounter As Integer
    Dim lclDateLib As DLDateFunctions

    Select Case workdayNumber
      Case Is >= 1
        ' The target must lie between 1 and the month's workday count, or the base date is left as
        ' it is.
        If workdayNumber <= NumberOfWorkdaysInMonth Then

          'get first wdate in month
          lclDate = FirstWorkdateInMonth

          ' FirstWorkdateInMonth counts as workday 1, so NextWorkdate is applied workdayNumber
          ' minus 1 times.
          If workdayNumber > 1 Then

            intCounter = 1
            lclDateLib = New DLDateFunctions
            Do
              'get next workdate
              lclDate = lclDateLib.NextWorkdate(lclDate, True)
              intCounter += 1
              If intCounter >= workdayNumber Then
                Exit Do
              End If


            Loop

            lclDateLib = Nothing

          End If

          _dteBaseDate = lclDate

        End If
    End Select

  End Sub

  ''' <summary>
  ''' Weekday numbers follow System.DayOfWeek, with 0 as Sunday through 6 as Saturday.
  ''' </summary>
  Public Sub SetOrdinalWeekAndDay(ByVal weekNumber As Integer, ByVal weekdayNumber As Integer)

    Dim lclDate As Date

    Select Case weekNumber
      Case 1, 2, 3, 4
        Select Case weekdayNumber
          Case 0 To 6
            lclDate = FirstDateInMonth

            Do Until CInt(lclDate.DayOfWeek) = weekdayNumber
              lclDate = lclDate.AddDays(1)
            Loop

            ' The first matching weekday falls on day 1 to 7 and at most three weeks are added, so
            ' the result stays within the month. For example, if day 1 is a Wednesday (3), the
            ' second Friday (5) is day 3 plus 7, which is day 10.
            _dteBaseDate = lclDate.AddDays((weekNumber - 1) * 7)

        End Select
    End Select

  End Sub

  Public Sub SetPreviousWorkday()

    Dim intOldBaseMonth As Integer
    Dim intOldBaseYear As Integer

    intOldBaseMonth = Me.BaseMonthNumber
    intOldBaseYear = Me.BaseYear

    Dim lclDateLib As New DLDateFunctions

    ' Mirror of SetNextWorkday, stepping back with PreviousWorkdate.
    _dteBaseDate = lclDateLib.PreviousWorkdate(_dteBaseDate, True)

    lclDateLib = Nothing

    If Me.BaseMonthNumber <> intOldBaseMonth OrElse Me.BaseYear <> intOldBaseYear Then
      FirstFiscalMonth = _intQtr_Month(0)
    End If

  End Sub

  Property BaseDate() As Date
    Get
      Return _dteBaseDate
    End Get
    Set(ByVal Value As Date)
      ' Rebuilds the fiscal table only when the new value lies in another month or year than the
      ' old one.
      If IsDate(Value) Then
        Dim intOldBaseMonth As Integer
        Dim intOldBaseYear As Integer

        intOldBaseMonth = Me.BaseMonthNumber
        intOldBaseYear = Me.BaseYear

        _dteBaseDate = Value

        If Me.BaseMonthNumber <> intOldBaseMonth OrElse Me.BaseYear <> intOldBaseYear Then
          FirstFiscalMonth = _intQtr_Month(0)
        End If

      End If
    End Set
  End Property

  ReadOnly Property BaseDayInMonth() As Integer
    Get
      Return _dteBaseDate.Day
    End Get
  End Property

  ReadOnly Property BaseDayInWeek() As Integer
    Get
      Return CInt(_dteBaseDate.DayOfWeek)
    End Get
  End Property

  ReadOnly Property BaseDayInYear() As Integer
    Get
      Return _dteBaseDate.DayOfYear
    End Get
  End Property

  ReadOnly Property BaseMonthNumber() As Integer
    Get
      Return _dteBaseDate.Month
    End Get
  End Property

  ''' <summary>
  ''' Finds which group of three table entries holds the base month. With a first fiscal month of
  ''' 10, month 3 sits at index 5, so the quarter is 2.
  ''' </summary>
  ReadOnly Property BaseQuarterNumber() As Integer
    Get
      Dim lclReturnValue As Integer
      Select Case Me.BaseMonthNumber
        Case _intQtr_Month(0), _intQtr_Month(1), _intQtr_Month(2)
          lclReturnValue = 1
        Case _intQtr_Month(3), _intQtr_Month(4), _intQtr_Month(5)
          lclReturnValue = 2
        Case _intQtr_Month(6), _intQtr_Month(7), _intQtr_Month(8)
          lclReturnValue = 3
        Case _intQtr_Month(9), _intQtr_Month(10), _intQtr_Month(11)
          lclReturnValue = 4
      End Select
      Return lclReturnValue
    End Get
  End Property

  ReadOnly Property BaseWeekInMonth() As Integer
    Get
      ' Counts blocks of seven days up to the day of month: days 1-7 give 1, 8-14 give 2, and
      ' 29-31 give 5. Day 15 goes to 8, then 1, then -6, which gives 3.
      Dim intWeekCounter As Integer = 0
      Dim intDayCounter As Integer
      intDayCounter = Me.BaseDayInMonth
      Do
        intWeekCounter += 1
        intDayCounter -= 7
      Loop Until intDayCounter <= 0
      Return intWeekCounter
    End Get
  End Property

  ReadOnly Property BaseYear() As Integer
    Get
      Return _dteBaseDate.Year
    End Get
  End Property

  ''' <summary>
  ''' Day 1 of the base month and year, rebuilt through BuildDate.
  ''' </summary>
  ReadOnly Property FirstDateInMonth() As Date
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim lclDate As Date
      lclDate = lclDateLib.BuildDate(Me.BaseMonthNumber.ToString, strONE, Me.BaseYear.ToString)
      lclDateLib = Nothing
      Return lclDate
    End Get
  End Property

  ''' <summary>
  ''' monthInQuarter from 1 to 3 picks a month of the current fiscal quarter with its table year, so
  ''' the result can fall in the previous calendar year. Other values return Nothing, which for Date
  ''' is Date.MinValue.
  ''' </summary>
  ReadOnly Property FirstDateInQuarterMonth(Optional ByVal monthInQuarter As Integer = 1) As Date
    Get
      Dim intMonth As Integer
      Dim intYear As Integer
      Dim lclDateLib As DLDateFunctions
      Select Case Me.GoodFiscalMonth(monthInQuarter, intMonth, intYear)
        Case True
          lclDateLib = New DLDateFunctions
          Return lclDateLib.BuildDate(intMonth.ToString, strONE, intYear.ToString)
        Case Else
          Return Nothing
      End Select
    End Get
  End Property

  ''' <summary>
  ''' Weeks start on Sunday here: subtracting the DayOfWeek number goes back to it, so a Thursday
  ''' (4) moves back four days.
  ''' </summary>
  ReadOnly Property FirstDateInWeek() As Date
    Get
      Dim lclDate As Date
      lclDate = Me.BaseDate
      If CInt(lclDate.DayOfWeek) > 0 Then
        lclDate = lclDate.AddDays(CInt(lclDate.DayOfWeek) * -1)
      End If

      Return lclDate
    End Get

  End Property

  Property FirstFiscalMonth() As Integer
    Get
      Return _intQtr_Month(0)
    End Get
    Set(ByVal Value As Integer)
      Dim intTempMonth As Integer
      Dim intTempYear As Integer

      ' Values outside 1-12 are ignored and the old table stays.
      Select Case Value
        Case 1 To 12

          'set the starting month in the array
          _intQtr_Month(0) = Value

          'set the year as well - if the fiscal month is less than or equal to the base month in the year the bease year
          'applies, otherwise the year is one less than the base year
          If _intQtr_Month(0) <= Me.BaseMonthNumber Then
            _intQtr_Year(0) = Me.BaseYear
          Else
            _intQtr_Year(0) = Me.BaseYear - 1
          End If


          'get the fiscal year and month information values
          intTempMonth = _intQtr_Month(0)
          ' For example, with base month 3 and a value of 10, the start month is after the base
          ' month, so entry 0 gets the base year minus 1. The loop then fills months 11, 12, 1 to
          ' 9, and the year goes up when the month wraps past 12.
          intTempYear = _intQtr_Year(0)

          'fill up_intQtr_Month and _intQtr_Year with da data
          For intLoop As Integer = 1 To 11
            ' IncrementFiscalMonth changes both temporaries by reference, so each pass continues
            ' from the previous entry.
            IncrementFiscalMonth(intTempMonth, intTempYear)
            _intQtr_Month(intLoop) = intTempMonth
            _intQtr_Year(intLoop) = intTempYear
          Next


        Case Else
          'do nothing
      End Select

    End Set
  End Property

  ReadOnly Property FirstFiscalMonthAndYear() As String
    Get
      ' Month without padding, a slash, then the year, for example 10 followed by / and the fiscal
      ' start year.
      Dim workString As New System.Text.StringBuilder(_intQtr_Month(0).ToString)
      Dim returnString As String

      With workString
        .Append("/")
        .Append(_intQtr_Year(0).ToString)
        returnString = .ToString
      End With

      Return returnString

    End Get
  End Property

  ReadOnly Property FirstWorkdateInMonth() As Date
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim lclDate As Date
      ' Starts from day 1 and hands it to NextWorkdate with False as the flag.
      lclDate = lclDateLib.NextWorkdate(FirstDateInMonth, False)
      lclDateLib = Nothing
      Return lclDate
    End Get
  End Property

  ''' <summary>
  ''' Workweeks run Monday to Friday here. Sunday moves forward one day to Monday, and Tuesday to
  ''' Saturday move back to Monday of the same week.
  ''' </summary>
  ReadOnly Property FirstWorkdateInWeek() As Date
    Get
      Dim lclDate As Date
      lclDate = Me.BaseDate

      Select Case lclDate.DayOfWeek
        Case System.DayOfWeek.Sunday
          lclDate = lclDate.AddDays(1)
        Case System.DayOfWeek.Monday
          'ok date is what is wanted
        Case Else
          'some day after monday work backwards to monday
          lclDate = lclDate.AddDays((CInt(lclDate.DayOfWeek) - 1) * -1)
      End Select
      Return lclDate
    End Get
  End Property

  Function IsLeapYear() As Boolean

    IsLeapYear = False

    ' Gregorian rule: divisible by 4 makes a leap year unless divisible by 100 and not by 400.
    If _dteBaseDate.Year Mod 4 = 0 Then
      If _dteBaseDate.Year Mod 400 = 0 Then
        IsLeapYear = True
      ElseIf _dteBaseDate.Year Mod 100 = 0 Then
        IsLeapYear = False
      Else
        IsLeapYear = True
      End If
    Else
      IsLeapYear = False
    End If


  End Function

  Public Function IsWorkday() As Boolean

    Dim lclDateLib As New DLDateFunctions
    ' Asks DLDateFunctions about the base date's DayOfWeek number.
    Return lclDateLib.IsWorkday(Me.BaseDayInWeek)

  End Function

  ReadOnly Property JulianDate() As Long
    Get
      ' The year followed by the three-digit JulianDay, so day 45 gives the year followed by 045
      ' as one Long. This is the same layout the Long constructor receives.
      Dim workString As New System.Text.StringBuilder(Me.BaseYear.ToString)
      Dim returnLong As Long
      With workString
        .Append(Me.JulianDay)
        returnLong = CLng(.ToString)
        Return returnLong
      End With

    End Get
  End Property

  ReadOnly Property JulianDay() As String
    Get
      ' Day of year padded to three digits, from 001 up to 365 or 366.
      Return Me.BaseDayInYear.ToString.PadLeft(3, CChar(strZERO))
    End Get
  End Property

  ReadOnly Property LastDateInMonth() As Date
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim lclDate As Date
      ' Uses the month's day count as the day part, which handles 28 to 31 days and leap
      ' Februaries.
      lclDate = lclDateLib.BuildDate(Me.BaseMonthNumber.ToString, Me.NumberOfDaysInMonth.ToString, Me.BaseYear.ToString)
      lclDateLib = Nothing
      Return lclDate
    End Get
  End Property

  ''' <summary>
  ''' Same month selection as FirstDateInQuarterMonth, but the day is Date.DaysInMonth for the
  ''' fiscal year and month from the table.
  ''' </summary>
  ReadOnly Property LastDateInQuarterMonth(Optional ByVal monthInQuarter As Integer = 3) As Date
    Get
      Dim intMonth As Integer
      Dim intYear As Integer
      Dim lclDateLib As DLDateFunctions
      Select Case Me.GoodFiscalMonth(monthInQuarter, intMonth, intYear)
        Case True
          lclDateLib = New DLDateFunctions
          Return lclDateLib.BuildDate(intMonth.ToString, Date.DaysInMonth(intYear, intMonth).ToString, intYear.ToString)
        Case Else
          Return Nothing
      End Select
    End Get
  End Property

  ReadOnly Property LastDateInWeek() As Date
    Get
      Dim lclDate As Date
      lclDate = Me.BaseDate
      Select Case lclDate.DayOfWeek
        Case System.DayOfWeek.Saturday
          'do nothing keep it
        Case Else
          ' Saturday ends the week: adding 6 minus the DayOfWeek number reaches it, so a Tuesday
          ' (2) moves forward four days.
          lclDate = lclDate.AddDays((6 - CInt(lclDate.DayOfWeek)))
      End Select


      Return lclDate
    End Get
  End Property

  ReadOnly Property LastWorkdateInMonth() As Date
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim lclDate As Date
      ' Starts from the last day and hands it to PreviousWorkdate with False as the flag.
      lclDate = lclDateLib.PreviousWorkdate(LastDateInMonth, False)
      lclDateLib = Nothing
      Return lclDate
    End Get
  End Property

  ReadOnly Property LastWorkdateInQuarterMonth(Optional ByVal monthInQuarter As Integer = 3) As Date
    Get
      Dim lclDate As Date
      lclDate = Me.LastDateInQuarterMonth(monthInQuarter)
      ' A Nothing result from LastDateInQuarterMonth means monthInQuarter was out of range, and it
      ' is passed through unchanged.
      If lclDate <> Nothing Then
        Dim lclDateLib As New DLDateFunctions
        lclDate = lclDateLib.PreviousWorkdate(lclDate, False)
        lclDateLib = Nothing
      End If
      Return lclDate
    End Get
  End Property

  ReadOnly Property LastWorkdateInWeek() As Date
    Get
      Dim lclDate As Date
      lclDate = Me.BaseDate

      Select Case lclDate.DayOfWeek
        Case System.DayOfWeek.Saturday
          ' Saturday steps back to Friday, and Monday to Thursday step forward. Sunday (0) gets 5
          ' - 0 added, which lands on the Friday after it.
          lclDate = lclDate.AddDays(-1)
        Case System.DayOfWeek.Friday
          'ok date is what is wanted
        Case Else
          'some day before friday work forwards to friday
          lclDate = lclDate.AddDays(5 - CInt(lclDate.DayOfWeek))
      End Select
      Return lclDate
    End Get
  End Property

  ReadOnly Property MonthName() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strMonthName As String
      ' The name comes from DLDateFunctions for the base month number.
      strMonthName = lclDateLib.MonthName(Me.BaseMonthNumber)
      lclDateLib = Nothing
      Return strMonthName
    End Get
  End Property

  ReadOnly Property MonthNameAbbrev() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strMonthName As String
      strMonthName = lclDateLib.MonthNameAbbrev(Me.BaseMonthNumber)
      lclDateLib = Nothing
      Return strMonthName
    End Get
  End Property

  ''' <summary>
  ''' Base before the 15th gives the 1st if it is the 1st, else the 15th. On the 15th it gives the
  ''' 15th, and after the 15th it gives the 1st of the next month.
  ''' </summary>
  ReadOnly Property Next1stOr15th() As Date
    Get
      Dim strFirstOfMonth As String
      Dim strFifteenthOfMonth As String
      Dim strOutput As String
      Dim lngDiff As Long

      strFirstOfMonth = GetStringDate(strONE)
      strFifteenthOfMonth = GetStringDate(strFIFTEEN)

      ' A positive difference means the 15th is still ahead of the base date.
      lngDiff = DateDiff(DateInterval.Day, Me.BaseDate, CDate(strFifteenthOfMonth))

      Select Case lngDiff
        Case Is > 0
          'fifteenth is after base date
          If DateDiff(DateInterval.Day, Me.BaseDate, CDate(strFirstOfMonth)) = 0 Then
            'first and base dates are the same so output is first
            strOutput = strFirstOfMonth
          Else
            'base date is after first of month, ouput is fifteenth of month
            strOutput = strFifteenthOfMonth
          End If
        Case 0
          'fifteenth and base dates are the same, output is fifteenth
          strOutput = strFifteenthOfMonth
        Case Is < 0
          'next month first of month
          Dim dteNew As Date
          dteNew = CDate(strFirstOfMonth)
          ' The 1st is rounded to the next month, turned back to text with ToShortDateString and
          ' parsed by CDate. That text round trip relies on the current culture's short date
          ' format.
          strOutput = dteNew.AddMonths(1).ToShortDateString
      End Select

      Return CDate(strOutput)

    End Get
  End Property

  ReadOnly Property NumberOfDaysInMonth() As Integer
    Get
      Return Date.DaysInMonth(Me.BaseYear, Me.BaseMonthNumber)
    End Get
  End Property

  ''' <summary>
  ''' Tests every day of the base month with IsWorkday and counts those accepted.
  ''' </summary>
  ReadOnly Property NumberOfWorkdaysInMonth() As Integer
    Get
      Dim intWorkdayCount As Integer
      Dim intCounter As Integer
      Dim lclDate As Date
      Dim lclDateLib As DLDateFunctions
      intWorkdayCount = 0

      lclDateLib = New DLDateFunctions
      For intCounter = 1 To System.DateTime.DaysInMonth(Me.BaseYear, Me.BaseMonthNumber)
        lclDate = lclDateLib.BuildDate(Me.BaseMonthNumber.ToString, intCounter.ToString, Me.BaseYear.ToString)
        If lclDateLib.IsWorkday(CInt(lclDate.DayOfWeek)) = True Then
          intWorkdayCount += 1
        End If

      Next

      lclDateLib = Nothing

      Return intWorkdayCount

    End Get
  End Property

  ReadOnly Property OrdinalDayInMonth() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strOrdinalDay As String
      ' Each ordinal text comes from DLDateFunctions.OrdinalNumber for the matching number.
      strOrdinalDay = lclDateLib.OrdinalNumber(Me.BaseDayInMonth)
      lclDateLib = Nothing
      Return strOrdinalDay
    End Get
  End Property

  ReadOnly Property OrdinalMonthNumber() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strOrdinalMonth As String
      strOrdinalMonth = lclDateLib.OrdinalNumber(Me.BaseMonthNumber)
      lclDateLib = Nothing
      Return strOrdinalMonth
    End Get
  End Property

  ReadOnly Property OrdinalQuarterNumber() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strOrdinalQtr As String
      strOrdinalQtr = lclDateLib.OrdinalNumber(Me.BaseQuarterNumber)
      lclDateLib = Nothing
      Return strOrdinalQtr
    End Get
  End Property

  ReadOnly Property OrdinalWeekNumber() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strOrdinalWeek As String
      strOrdinalWeek = lclDateLib.OrdinalNumber(Me.BaseWeekInMonth)
      lclDateLib = Nothing
      Return strOrdinalWeek
    End Get
  End Property

  ''' <summary>
  ''' Base before the 15th gives the 1st of the month; the 15th or any later day gives the 15th.
  ''' </summary>
  ReadOnly Property Previous1stOr15th() As Date
    Get
      Dim strFirstOfMonth As String
      Dim strFifteenthOfMonth As String
      Dim strOutput As String
      Dim lngDiff As Long

      strFirstOfMonth = GetStringDate(strONE)
      strFifteenthOfMonth = GetStringDate(strFIFTEEN)

      lngDiff = DateDiff(DateInterval.Day, Me.BaseDate, CDate(strFifteenthOfMonth))

      Select Case lngDiff
        Case Is > 0
          'fifteenth is after base date, output is this month first so keep strFirstOfMonth
          strOutput = strFirstOfMonth
        Case Else
          strOutput = strFifteenthOfMonth
      End Select

      Return CDate(strOutput)

    End Get
  End Property

  ReadOnly Property SortDateString() As String
    Get
      ' The year is not padded, while month and day are padded to two digits, so four-digit years
      ' give the eight-character form the String constructor parses.
      Dim workString As New System.Text.StringBuilder(CStr(Me.BaseYear))
      Dim returnString As String
      With workString
        .Append(CStr(Me.BaseMonthNumber).PadLeft(2, CChar(strZERO)))
        .Append(CStr(Me.BaseDayInMonth).PadLeft(2, CChar(strZERO)))
        returnString = .ToString
      End With
      Return returnString
    End Get
  End Property

  ReadOnly Property SortDateTimeString() As String
    Get
      ' Appends the stored clock timestamp, not the base date's own time part.
      Dim workString As New System.Text.StringBuilder(Me.SortDateString)
      Dim returnString As String
      With workString
        .Append(CurrentTimestamp)
        returnString = .ToString
      End With
      Return returnString
    End Get
  End Property

  ReadOnly Property TimeStampString() As String
    Get
      Return CurrentTimestamp()
    End Get
  End Property

  ReadOnly Property UsedDefaultDate() As Boolean
    Get
      ' True after a fallback to now, and cleared only by a successful String or ordinal-week
      ' constructor or by the constructors that never call SetDefaultBaseDate.
      Return _blnSetDefaultBasedate
    End Get
  End Property

  ReadOnly Property WeekdayDate(ByVal weekdayNumber As Integer) As Date
    Get
      ' 0 to 6 are offsets from the Sunday of the base week. Any other number returns Nothing,
      ' which for Date is Date.MinValue.
      Select Case weekdayNumber
        Case 0
          Return Me.FirstDateInWeek
        Case 1 To 6
          Return Me.FirstDateInWeek.AddDays(weekdayNumber)
        Case Else
          Return Nothing
      End Select
    End Get
  End Property

  ReadOnly Property WeekdayName() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strWeekdayName As String
      strWeekdayName = lclDateLib.WeekdayName(Me.BaseDayInWeek)
      lclDateLib = Nothing
      Return strWeekdayName
    End Get
  End Property

  ReadOnly Property WeekdayNameAbbrev() As String
    Get
      Dim lclDateLib As New DLDateFunctions
      Dim strWeekdayName As String
      strWeekdayName = lclDateLib.WeekdayNameAbbrev(Me.BaseDayInWeek)
      lclDateLib = Nothing
      Return strWeekdayName
    End Get
  End Property

  'private functions

  Private Function CurrentTimestamp() As String
    ' Six digits: hour, minute and second, each padded to two. Now.Hour runs from 0 to 23.
    Dim workString As New System.Text.StringBuilder(_intBaseHour.ToString.PadLeft(2, CChar(strZERO)))
    Dim returnString As String
    With workString
      .Append(_intBaseMinute.ToString.PadLeft(2, CChar(strZERO)))
      .Append(_intBaseSecond.ToString.PadLeft(2, CChar(strZERO)))
      returnString = .ToString
    End With
    Return returnString
  End Function

  ''' <summary>
  ''' For a monthInQuarter from 1 to 3, it returns the table month and year for that position in the
  ''' base quarter; otherwise it returns False with both set to -1.
  ''' </summary>
  Private Function GoodFiscalMonth(ByVal monthInQuarter As Integer, ByRef fiscalMonth As Integer, ByRef fiscalYear As Integer) As Boolean

    Dim intOffset As Integer

    GoodFiscalMonth = False

    fiscalMonth = -1
    fiscalYear = -1

    Select Case monthInQuarter
      Case 1, 2, 3
        Select Case Me.BaseQuarterNumber
          Case 1
            intOffset = -1
          Case 2
            intOffset = 2
          Case 3
            intOffset = 5
          Case 4
            intOffset = 8
        End Select

        ' The offset turns quarter and position into a table index: quarter 3, month 2 gives 2
        ' plus 5, which is index 7.
        fiscalMonth = _intQtr_Month(monthInQuarter + intOffset)
        fiscalYear = _intQtr_Year(monthInQuarter + intOffset)

        GoodFiscalMonth = True

    End Select

  End Function

  Private Function GetStringDate(ByRef dayPart As String) As String
    Dim lclDateLib As New DLDateFunctions
    Dim varReturnValue As Object

    ' Day part as given, with the base month and year, built by BuildDate and returned as text for
    ' the CDate calls that read it.
    varReturnValue = lclDateLib.BuildDate(_dteBaseDate.Month.ToString, dayPart, _dteBaseDate.Year.ToString)

    lclDateLib = Nothing

    Return CStr(varReturnValue)

  End Function

  Private Sub IncrementFiscalMonth(ByRef monthNumber As Integer, ByRef yearNumber As Integer)
    ' Moves to the next month and wraps 12 to 1 with the year plus one, so 12 in a given year
    ' becomes 1 in the next.
    monthNumber += 1
    If monthNumber > 12 Then
      monthNumber = 1
      yearNumber += 1
    End If
  End Sub

  Private Sub SetDefaultBaseDate()
    ' Now supplies both the date and its time part, and the flag records that caller input was not
    ' used.
    _dteBaseDate = Now
    SetTimestamp()
    _blnSetDefaultBasedate = True
  End Sub

  Private Sub SetDefaultFiscalYear()
    ' The arrays must exist before the setter writes indices 0 to 11. ReDim also clears any
    ' earlier table.
    ReDim _intQtr_Month(11)
    ReDim _intQtr_Year(11)
    FirstFiscalMonth = Me.intDefaultFirstFiscalMonth
  End Sub

  Private Sub SetTimestamp()
    _intBaseHour = Now.Hour
    _intBaseMinute = Now.Minute
    _intBaseSecond = Now.Second
  End Sub

End Class
