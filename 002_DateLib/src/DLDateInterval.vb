' Holds a date span split into years, months, weeks and days; CalcDateInterval in DLDateFunctions
' fills it. Each property reads and writes its own field with no range check.
Option Explicit On
Option Strict On
Public Class DLDateInterval

#Region "Member Variables"

    ''' <summary>
    ''' An interval that CalcDateInterval returns for a from date later than its thru date keeps
    ''' these zero defaults.
    ''' </summary>
    Private _intYears As Integer = 0
    Private _intMonths As Integer = 0
    Private _intWeeks As Integer = 0
    Private _intDays As Integer = 0

#End Region

#Region "Properties"

    Public Property Years() As Integer
        Get
            Return Me._intYears
        End Get
        Set(ByVal Value As Integer)
            Me._intYears = Value
        End Set
    End Property

    Public Property Months() As Integer
        Get
            Return Me._intMonths
        End Get
        Set(ByVal Value As Integer)
            Me._intMonths = Value
        End Set
    End Property

    ''' <summary>
    ''' CalcDateInterval keeps Days at 0 to 6 by carrying whole weeks here; for example, 17 leftover
    ''' days become 2 weeks and 3 days.
    ''' </summary>
    Public Property Weeks() As Integer
        Get
            Return Me._intWeeks
        End Get
        Set(ByVal Value As Integer)
            Me._intWeeks = Value
        End Set
    End Property

    Public Property Days() As Integer
        Get
            Return Me._intDays
        End Get
        Set(ByVal Value As Integer)
            Me._intDays = Value
        End Set
    End Property

#End Region

End Class
