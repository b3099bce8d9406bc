Imports DateLib

''' <summary>
''' Calls DateLib as a caller would and prints what it answers.
''' </summary>
Module Program
    Sub Main()
        ' DateLib reads dates given as text, and this prints dates, in the current culture.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-US")
        Dim dates As New DLDateFunctions

        Dim span As DLDateInterval = dates.CalcDateInterval(#1/15/2020#, #3/20/2023#)
        Console.WriteLine("From 1/15/2020 to 3/20/2023: {0} years, {1} months, {2} weeks, {3} days", span.Years, span.Months, span.Weeks, span.Days)
        Console.WriteLine("Julian date of 2/1/2024: {0}", New DLDateWizard(#2/1/2024#).JulianDate)
        Console.WriteLine("Next workday from Saturday 3/16/2024: {0:d}", dates.NextWorkdate(#3/16/2024#))
        Console.WriteLine("Second Monday of May 2024: {0:d}", dates.NthDayInMonth(5, 2, DayOfWeek.Monday, 2024))

        Dim fiscal As New DLDateWizard(#11/20/2023#)
        fiscal.FirstFiscalMonth = 10
        Console.WriteLine("Fiscal quarter of 11/20/2023 when the year starts in October: {0}", fiscal.OrdinalQuarterNumber)

        Dim goodMonth, goodDay, goodYear As Boolean
        Dim good As Boolean = dates.GoodDateElements(2, 30, 2023, goodMonth, goodDay, goodYear)
        Console.WriteLine("2/30/2023 is a date: {0} (month {1}, day {2}, year {3})", good, goodMonth, goodDay, goodYear)
    End Sub
End Module
