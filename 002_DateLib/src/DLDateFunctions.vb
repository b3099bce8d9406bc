Option Explicit On
Option Strict On
Imports System.Windows.Forms

Public Class DLDateFunctions

#Region "Member Variables"

    Private dateTimeFormat As System.Globalization.DateTimeFormatInfo
    Private Const strFORWARD_SLASH As String = "/"
    Private Const strONE As String = "1"
    Private Const strPOUND_SIGN As String = "#"
#End Region

#Region "Class Constructors and Destructors"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' The pieces are joined month first as "#m/d/y#", the form DateToInternal writes, whatever the
    ''' current culture. Pieces that do not form a date make InternalToDate fail.
    ''' </summary>
    Public Function BuildDate(ByVal dateMonth As String, _
                              ByVal dateDay As String, _
                              ByVal dateYear As String) As Date

        Dim sbDate As System.Text.StringBuilder
        sbDate = New System.Text.StringBuilder(strPOUND_SIGN)
        With sbDate
            .Append(dateMonth)
            .Append(strFORWARD_SLASH)
            .Append(dateDay)
            .Append(strFORWARD_SLASH)
            .Append(dateYear)
            .Append(strPOUND_SIGN)
            BuildDate = Me.InternalToDate(.ToString())
        End With

    End Function

    ''' <summary>
    ''' Breaks the gap into years, then months, then weeks and days, each counted from fromDate
    ''' moved past the larger parts. Example: 1/15/2020 to 3/20/2023 is 38 months, so 3 years; from
    ''' 1/15/2023 there are 2 months; from 3/15/2023 there are 5 days, so 0 weeks and 5 days.
    ''' </summary>
    Public Function CalcDateInterval(ByVal fromDate As Date, _
                                     ByVal thruDate As Date) _
                                     As DLDateInterval

        'Purpose: Calculate an interval between two dates, returning an object
        '         that shows the interval breakdown in years, months, weeks
        '         and days.

        'Inputs:
        '    From Date
        '    Thru Date

        'Results:  Returns a DLDateInterval object.

        Dim calcInterval As DLDateInterval
        Dim intNbrMonths As Integer
        Dim intNbrWeeks As Integer
        Dim intNbrDays As Integer
        Dim intNbrYears As Integer

        'Create interval to build and return.
        calcInterval = New DLDateInterval()

        'Is from date later than thru date?
        If DateDiff(DateInterval.Day, _
                    fromDate, _
                    thruDate) < 0 Then

            ' Reversed dates are not an error; the caller gets an interval whose parts are all
            ' zero.
            Return calcInterval

        End If

        'Calculate years and months between the two dates.  Subtract months
        'value to get to the first "year" component.
        intNbrMonths = Me.NumberOfMonths(fromDate, thruDate)

        'Set number of years.
        If intNbrMonths >= 12 Then

            ' Integer division by 12, so 38 months gives 3 years. The quotient is exact, so CInt
            ' does no rounding.
            intNbrYears = CInt((intNbrMonths - (intNbrMonths Mod 12)) / 12)

            ' Moving fromDate past the whole years leaves the next month count at 0 to 11.
            fromDate = fromDate.AddYears(intNbrYears)

        Else

            'Zero out the years; from date remains the same.
            intNbrYears = 0

        End If

        'Recalculate number of months between the two dates.  Subtract months
        'value to get to the first "month" component.
        intNbrMonths = Me.NumberOfMonths(fromDate, thruDate)
        If intNbrMonths > 0 Then

            fromDate = fromDate.AddMonths(intNbrMonths)

        End If

        'Calculate number of days between the two dates.
        intNbrDays = CInt(DateDiff(DateInterval.Day, fromDate, thruDate))

        'Figure out weeks.
        If intNbrDays > 6 Then

            ' Example: 19 days gives 2 weeks and 5 days, so Days always ends up 0 to 6.
            intNbrWeeks = CInt((intNbrDays - (intNbrDays Mod 7)) / 7)
            intNbrDays = intNbrDays Mod 7

        Else

            intNbrWeeks = 0

        End If

        'Build interval object with data.
        With calcInterval
            .Years = intNbrYears
            .Months = intNbrMonths
            .Weeks = intNbrWeeks
            .Days = intNbrDays
        End With

        Return calcInterval

    End Function

    ''' <summary>
    ''' Returns the whole months from fromDate up to thruDate, or 0 when thruDate is not in a later
    ''' calendar month.
    ''' </summary>
    Private Function NumberOfMonths(ByVal fromDate As Date, _
                                    ByVal thruDate As Date) _
                                    As Integer

        Dim calcMonths As Integer
        Dim calcDate As Date

        'Calculate number of months between dates.
        calcMonths = CInt(DateDiff(DateInterval.Month, _
                                   fromDate, _
                                   thruDate))
        If calcMonths <= 0 Then

            'No months.
            Return 0

        Else

            'See if more than calc number of months in the date
            'add equivalent to calcMonths.
            calcDate = fromDate.AddMonths(calcMonths)

            ' DateDiff by month counts calendar-month boundaries crossed, not whole months, so the
            ' count can be one too high. Example: 1/31 to 2/1 gives 1, but 1/31 plus one month is
            ' 2/28 or 2/29, which is later than 2/1, so the count drops to 0.
            If DateDiff(DateInterval.Day, _
                        calcDate, _
                        thruDate) < 0 Then

                calcMonths -= 1

            End If

            Return calcMonths

        End If

    End Function

    Public Function DateRangesOverlap(ByVal rangeOneStart As Date, _
                                      ByVal rangeOneEnd As Date, _
                                      ByVal rangeTwoStart As Date, _
                                      ByVal rangeTwoEnd As Date) As Boolean

        Dim strBeginDate As String
        Dim strEndDate As String

        Dim datesOverlap As Boolean

        ' Date.MinValue marks an open bound. It is replaced by the widest dates the library
        ' accepts, the same year limits GoodDateElements uses.
        strBeginDate = "#1/1/1700#"
        strEndDate = "#12/31/9998#"

        'Check for null dates.
        Me.CheckForNothingDate(rangeOneStart, strBeginDate)
        Me.CheckForNothingDate(rangeTwoStart, strBeginDate)
        Me.CheckForNothingDate(rangeOneEnd, strEndDate)
        Me.CheckForNothingDate(rangeTwoEnd, strEndDate)

        datesOverlap = False
        ' Each date goes through ToShortDateString, which drops the time of day, and InDateRange
        ' parses it back in the current culture. Bounds are inclusive, so ranges that share only
        ' an end day overlap. The second test catches range one lying wholly inside range two.
        If InDateRange(rangeOneStart.ToShortDateString(), rangeOneEnd.ToShortDateString(), rangeTwoStart.ToShortDateString()) Or _
           InDateRange(rangeOneStart.ToShortDateString(), rangeOneEnd.ToShortDateString(), rangeTwoEnd.ToShortDateString()) Then

            'range two begin date or end date is between range one begin date and end date.
            datesOverlap = True

        ElseIf InDateRange(rangeTwoStart.ToShortDateString(), rangeTwoEnd.ToShortDateString(), rangeOneStart.ToShortDateString()) Or _
           InDateRange(rangeTwoStart.ToShortDateString(), rangeTwoEnd.ToShortDateString(), rangeOneEnd.ToShortDateString()) Then

            'range one begin date or end date is between range two begin date or end date.
            datesOverlap = True

        End If

        Return datesOverlap

    End Function

    ''' <summary>
    ''' The ByRef string is rewritten only when it parses. An empty optional date comes back
    ''' unchanged with no message, and any failure shows a message box.
    ''' </summary>
    Public Function DateStringOK(ByRef dateString As String, _
                                  ByVal dateName As String, _
                                  Optional ByVal dateRequired As Boolean = True) As Boolean

        'Purpose: Checks a date string for validity, displaying an error message to the
        '         user if there is a problem.

        'Inputs:
        '    Date string to test (by reference)
        '    Display name of date for use in error message
        '    True if date required (default)/False if not

        'Results: Returns True or False based on date string value passed, errors 
        '         detected, and date requirements.  Will modify date string to short
        '         date format if it is valid.

        If dateRequired Then

            'A date is required.
            If dateString.Length <= 0 Then
                MessageBox.Show("A " & dateName & " date is required", _
                                "Date Missing", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)

                Return False

            End If

        Else
            'Date is NOT required.

            If dateString.Length <= 0 Then
                'Date not entered.
                Return True

            End If

        End If

        'Ensure date is a valid date.
        If IsDate(dateString) Then
            'A valid date was entered... set date string to short date format.
            dateString = CDate(dateString).ToShortDateString()

        Else
            ' Not a valid date value.
            MessageBox.Show("The " & dateName & " date is not a valid date", _
                            "Date Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)

            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds "#m/d/y#" with no zero padding and no time; for example, March 5, 2023 gives
    ''' "#3/5/2023#".
    ''' </summary>
    Public Function DateToInternal(ByVal dateToConvert As Date) As String

        Dim sbDateString As System.Text.StringBuilder
        Dim strIntlDate As String

        sbDateString = New System.Text.StringBuilder(strPOUND_SIGN)
        With sbDateString
            .Append(dateToConvert.Month.ToString())
            .Append(strFORWARD_SLASH)
            .Append(dateToConvert.Day.ToString())
            .Append(strFORWARD_SLASH)
            .Append(dateToConvert.Year.ToString())
            .Append(strPOUND_SIGN)
            strIntlDate = .ToString()
        End With
        Return strIntlDate

    End Function

    Public Function GoodDateElements(ByVal monthElement As Integer, _
                                     ByVal dayElement As Integer, _
                                     ByVal yearElement As Integer, _
                                        Optional ByRef goodMonth As Boolean = True, _
                                        Optional ByRef goodDay As Boolean = True, _
                                        Optional ByRef goodYear As Boolean = True) As Boolean

        'Purpose: Checks date elements for valid month, day, and year.

        'Inputs:
        '    Month number (1 - 12)
        '    Day number (1 - 31)
        '    Year number (1700 - 9998)
        '    Optional output parameters (By Ref):
        '                                         Good Month Flag
        '                                         Good Day Flag
        '                                         Good Year Flag.

        'Results:  Returns true if all elements are good...
        '          returns false if any element is bad
        '          or if all elements (month, day, year,) are zero

        goodMonth = False
        goodDay = False
        goodYear = False

        ' All flags start False, so after an early return both the failing element and every
        ' element not yet checked read False.
        GoodDateElements = False

        'Check month element.
        Select Case monthElement
            Case 1 To 12
                goodMonth = True
            Case Else
                Return GoodDateElements
        End Select

        'Check year element.
        Select Case yearElement
            Case 1700 To 9998
                goodYear = True
            Case Else
                Return GoodDateElements
        End Select

        'Check day element.
        Select Case dayElement
            ' Month and year are checked first because DaysInMonth needs both in range. Example:
            ' 2/29/2023 sets goodMonth and goodYear but not goodDay.
            Case 1 To System.DateTime.DaysInMonth(yearElement, monthElement)
                goodDay = True
            Case Else
                Return GoodDateElements
        End Select

        Return True

    End Function

    ''' <summary>
    ''' Reads a seven-digit yyyyddd number into returnDate. On any failure it returns False with
    ''' returnDate left at Date.MinValue.
    ''' </summary>
    Public Function GoodJulianDate(ByVal julianDate As Long, _
                                   ByRef returnDate As Date) As Boolean

        Dim strJulianDate As String
        Dim calcMonth As Integer
        Dim calcYear As Integer
        Dim calcDay As Integer
        Dim monthLen As Integer

        returnDate = Date.MinValue
        GoodJulianDate = False

        If julianDate <= 0 Then

            Return GoodJulianDate

        End If

        ' The value is a positive Long, so it has no leading zeros and seven digits always means a
        ' four-digit year followed by a three-digit day.
        strJulianDate = julianDate.ToString()

        'Check length.
        If strJulianDate.Length <> 7 Then

            Return GoodJulianDate

        End If

        'Verify that Julian date string is all numeric.
        If Not IsNumeric(strJulianDate) Then

            Return GoodJulianDate

        End If

        'Check year.
        calcYear = CInt(strJulianDate.Substring(0, 4))
        Select Case calcYear
            Case 1700 To 9998
                'Good year value.
            Case Else
                Return GoodJulianDate
        End Select

        'Get the actual day number of days from the start of the year.
        ' (Julian dates specify the number of days since the start of the year.)
        calcDay = CInt(strJulianDate.Substring(4, 3))
        ' Day 366 is accepted even in years that are not leap years; the loop below handles that
        ' case.
        Select Case calcDay
            Case 1 To 366
                'Good second element (day) value.
            Case Else
                Return GoodJulianDate

        End Select

        'Build a base return date.
        returnDate = Me.BuildDate("1", "1", calcYear.ToString())

        'Loop through the months, adjusting the month and year values
        ' if necessary.  Loop ends at the month when the
        ' number of days since the start of the year is less than or
        ' equal to the number of days in the month.
        For calcMonth = 1 To 13

            'Get the number of days in the loop month.
            monthLen = System.DateTime.DaysInMonth(returnDate.Year, returnDate.Month)

            ' Each pass takes one month's length off the day number. Example: day 60 of 2023 loses
            ' 31 for January and 28 for February, leaving 1, so the result is March 1.
            If calcDay > monthLen Then

                'Julian day number is greater than the number of days in the
                ' return date's month.
                'Subtract the number of days in the return date's month from
                ' the Julian date day number, sending the return date to
                ' the first of the following month.
                calcDay = calcDay - monthLen

                'Advance month in return date.
                returnDate = returnDate.AddMonths(1)

            ElseIf calcDay <= 1 Then

                'Day is first day of the month; return date is already set.
                Exit For

            Else

                'Julian date day is less than or equal to the number of days in
                ' the return date's month.
                'Add in the difference to the return date.
                returnDate = returnDate.AddDays(calcDay - 1)
                Exit For

            End If

        Next

        'Check to be sure the return date year does not pass the Julian year.  If it
        ' does, back the date off one day until it is back in the Julian year.
        Do Until returnDate.Year <= calcYear
            ' Day 366 in a year that is not a leap year rolls through all twelve months into
            ' January 1 of the next year, which is why the loop allows 13 passes. Stepping back
            ' one day gives December 31 of the requested year.
            returnDate = returnDate.AddDays(-1)
        Loop

        Return True

    End Function

    Public Function InDateRange(ByVal fromDate As String, _
                                ByVal toDate As String, _
                                ByVal testDate As String) As Boolean

        'Purpose: Determines if a given date value is between a testing range's
        '         dates.  More than one of the dates may be null, which treats
        '         that range end as being infinite in that direction.  For
        '         example, if FROM date is null, and TO date is 12/31/9999,
        '         the routine tests to see if the date is EQUAL TO or EARLIER
        '         THAN the TO DATE (there is no FROM DATE limit, functioning as
        '         -Infinity, or if TO DATE is null and FROM DATE is 1/1/1900, the
        '         routine tests to see if the date is EQUAL TO or LATER THAN the
        '         FROM DATE (there is no TO DATE limit, functioning as +Infinity.

        'Inputs:
        '    FROM Date (Null = -Infinity)
        '    THRU Date (Null = +Infinity)
        '    Test Date (Will use current system date if not specified or invalid)

        'Results:  Returns True or False for the given condition testing.

        Dim blnFromDateValid As Boolean
        Dim blnToDateValid As Boolean
        Dim dateFrom As Date
        Dim dateTo As Date
        Dim dateTest As Date

        'See if dates passed are valid dates.
        If IsDate(fromDate) Then

            'From date is good.
            dateFrom = CDate(fromDate)
            blnFromDateValid = True

        Else

            'Might be blank... treat date as open-ended.
            If fromDate = vbNullString OrElse fromDate.Trim().Length <= 0 Then
                'Date range is open-ended in this direction.
                blnFromDateValid = False

            End If

        End If

        If IsDate(toDate) Then

            'To date is good.
            dateTo = CDate(toDate)
            blnToDateValid = True

        Else

            'Might be blank... treat date as open-ended.
            If toDate = vbNullString OrElse toDate.Trim().Length <= 0 Then
                'Date range is open-ended in this direction.
                blnToDateValid = False

            End If

        End If

        ' With both ends open, every test date is inside the range.
        If blnFromDateValid = False And blnToDateValid = False Then

            'Both range dates invalid; range includes all possibilities.
            Return True

        Else

            If blnFromDateValid = True And blnToDateValid = True Then

                ' See if from date is after thru date... return false if so.
                If DateDiff(DateInterval.Day, _
                            dateFrom, _
                            dateTo) < 0 Then

                    ' A from date after the to date makes the range empty, whatever the test date.
                    Return False

                End If

            End If

            'Figure out test date.
            If IsDate(testDate) Then
                dateTest = CDate(testDate)
            Else
                ' A blank or unparseable test date is compared as the current date and time.
                dateTest = Now
            End If

            If blnFromDateValid = True And blnToDateValid = False Then

                'Only from date is valid; find anything EQUAL TO or LATER THAN from date.
                If DateDiff(DateInterval.Day, _
                            dateFrom, _
                            dateTest) >= 0 Then
                    Return True
                Else
                    Return False
                End If

            ElseIf blnFromDateValid = True And blnToDateValid = True Then

                'Both dates valid.
                If DateDiff(DateInterval.Day, _
                            dateFrom, _
                            dateTest) >= 0 And _
                   DateDiff(DateInterval.Day, _
                            dateTest, _
                            dateTo) >= 0 Then
                    Return True
                Else
                    Return False
                End If

            Else

                'Only to date is valid; find anything EQUAL TO or EARLIER THAN to date.
                If DateDiff(DateInterval.Day, _
                            dateTest, _
                            dateTo) >= 0 Then
                    Return True
                Else
                    Return False
                End If

            End If

        End If

    End Function

    Public Function InternalToDate(ByVal stringToConvert As String) As Date

        InternalToDate = CDate(FormatDateTime(Date.Parse(stringToConvert.Trim("#"c), System.Globalization.CultureInfo.InvariantCulture), DateFormat.GeneralDate))

    End Function

    ''' <summary>
    ''' Takes DayOfWeek numbering, Sunday 0 to Saturday 6. Monday through Friday count as workdays,
    ''' and holidays are not considered.
    ''' </summary>
    Public Function IsWorkday(ByVal weekdayNumber As Integer) As Boolean

        Select Case weekdayNumber
            Case System.DayOfWeek.Monday To System.DayOfWeek.Friday
                Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Months 1 to 12 give the current culture's name; any other number gives an empty string.
    ''' </summary>
    Public Function MonthName(ByVal monthNbr As Integer) As String

        Select Case monthNbr

            Case 1 To 12

                Me.SetDateTimeFormat()
                Return Me.dateTimeFormat.GetMonthName(monthNbr)

            Case Else

                Return ""

        End Select

    End Function

    Public Function MonthNameAbbrev(ByVal monthNbr As Integer) As String

        Select Case monthNbr

            Case 1 To 12

                Me.SetDateTimeFormat()
                Return Me.dateTimeFormat.GetAbbreviatedMonthName(monthNbr)

            Case Else

                Return ""

        End Select

    End Function

    ''' <summary>
    ''' Without forceNextDate, a start date that is already a workday is returned as is. Example: a
    ''' Saturday gives the following Monday.
    ''' </summary>
    Public Function NextWorkdate(ByVal startDate As Date, _
                                 Optional ByVal forceNextDate As Boolean = False) As Date

        If forceNextDate Then
            startDate = startDate.AddDays(1)
        End If

        Do Until Me.IsWorkday(CInt(startDate.DayOfWeek))

            startDate = startDate.AddDays(1)

        Loop

        Return startDate

    End Function

    Public Function NthDayInMonth(ByVal baseMonth As Integer, _
                                  ByVal ordinalWeek As Integer, _
                                  ByVal weekday As Integer, _
                                  Optional ByVal baseYear As Integer = -1) As Date

        Dim calcDate As DateLib.DLDateWizard
        Dim yearToUse As Integer

        ' Setting the result first means every Exit Function below returns Date.MinValue for an
        ' invalid argument.
        NthDayInMonth = System.DateTime.MinValue

        'Check base month...
        Select Case baseMonth
            Case 1 To 12

                'Check ordinal week...
                Select Case ordinalWeek
                    Case 1, 2, 3, 4
                    Case Else

                        Exit Function

                End Select

                'Check weekday...
                Select Case weekday
                    Case 0, 1, 2, 3, 4, 5, 6
                    Case Else

                        Exit Function

                End Select

                'Check year.
                Select Case baseYear
                    ' A baseYear of -1 means the current year; any other year must be 1700 to
                    ' 9998.
                    Case -1

                        'Use current year.
                        yearToUse = Now.Year

                    Case Else

                        'If year parameter invalid, return minimum date.
                        yearToUse = baseYear
                        Select Case baseYear
                            Case 1700 To 9998
                            Case Else

                                Exit Function

                        End Select

                End Select

                'Use month and year to create new date wizard instance.
                calcDate = New DLDateWizard(baseMonth, yearToUse)

                'Find the ordinal week day.
                calcDate.SetOrdinalWeekAndDay(ordinalWeek, weekday)

                'Return the date found.
                NthDayInMonth = calcDate.BaseDate

                'Release the base date object to free memory.
                calcDate = Nothing

            Case Else

                Return System.DateTime.MinValue

        End Select

    End Function

    ''' <summary>
    ''' Examples: 1 gives "1st", 22 gives "22nd", 12 gives "12th".
    ''' </summary>
    Public Function OrdinalNumber(ByVal baseNbr As Integer) As String

        Dim strNbrValue As String
        Dim strSuffix As String
        Dim sbNbr As System.Text.StringBuilder
        Dim strReturn As String

        strNbrValue = baseNbr.ToString()
        strSuffix = "th"

        'Do the last two digits make 11, 12, or 13?  Use "th" for all numbers in the teens...
        Select Case baseNbr Mod 100
            Case 11, 12, 13

                'Use default of "th" for teen values.

            Case Else

                'Value not in teens; check last digit...
                Select Case strNbrValue.Substring(strNbrValue.Length - 1, 1)

                    Case strONE

                        strSuffix = "st"

                    Case "2"

                        strSuffix = "nd"

                    Case "3"

                        strSuffix = "rd"

                End Select

        End Select

        sbNbr = New System.Text.StringBuilder(strNbrValue)
        With sbNbr

            .Append(strSuffix)
            strReturn = .ToString()

        End With

        Return strReturn

    End Function

    ''' <summary>
    ''' Mirrors NextWorkdate going backward. Example: a Sunday gives the Friday before.
    ''' </summary>
    Public Function PreviousWorkdate(ByVal startDate As Date, _
                                     Optional ByVal forcePrevDate As Boolean = False) As Date

        If forcePrevDate Then
            startDate = startDate.AddDays(-1)
        End If

        Do Until Me.IsWorkday(CInt(startDate.DayOfWeek))

            startDate = startDate.AddDays(-1)

        Loop

        Return startDate

    End Function

    ''' <summary>
    ''' Uses DayOfWeek numbering, 0 Sunday to 6 Saturday; other numbers give an empty string.
    ''' </summary>
    Public Function WeekdayName(ByVal weekday As Integer) As String

        Select Case weekday

            Case 0 To 6

                Me.SetDateTimeFormat()
                Return Me.dateTimeFormat.GetDayName(CType(weekday, System.DayOfWeek))

            Case Else

                Return ""

        End Select

    End Function

    Public Function WeekdayNameAbbrev(ByVal weekday As Integer) As String

        Select Case weekday

            Case 0 To 6

                Me.SetDateTimeFormat()
                Return Me.dateTimeFormat.GetAbbreviatedDayName(CType(weekday, System.DayOfWeek))

            Case Else

                Return ""

        End Select

    End Function

#End Region

#Region "Private and Public Methods"

    ''' <summary>
    ''' Rebuilt before each name lookup, so names follow the culture that is current at call time.
    ''' </summary>
    Private Sub SetDateTimeFormat()

        Dim cInfo As System.Globalization.CultureInfo
        Dim cInfo2 As System.Globalization.CultureInfo

        cInfo = System.Globalization.CultureInfo.CurrentCulture
        cInfo2 = New System.Globalization.CultureInfo(cInfo.Name)
        Me.dateTimeFormat = cInfo2.DateTimeFormat

    End Sub

    ''' <summary>
    ''' Date.MinValue is what an unassigned Date holds, so it stands for a missing bound here.
    ''' </summary>
    Private Sub CheckForNothingDate(ByRef testDate As Date, ByVal stringDate As String)

        If testDate = Date.MinValue Then
            testDate = Me.InternalToDate(stringDate)
        End If

    End Sub
#End Region

End Class
