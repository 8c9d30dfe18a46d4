' Represents one calendar day keyed by a Gregorian date. The Persian month, Persian day and
' weekday are computed from that date on each read, while the Hijri year, month and day are plain
' values set by callers. It also carries a holiday flag and a list of events looked up by title.
' The parameterless constructor lets XmlSerializer create instances.
Imports System
Imports System.Collections.Generic
Imports System.Globalization

Public Class DayClass
    Public Sub New()
    End Sub


    Public Sub New(georgianDate As DateTime)
        _GeorgianDate = georgianDate
    End Sub

    ''' <summary>
    ''' Defaults to the date at construction time, so a DayClass made with New() describes the day
    ''' it was created.
    ''' </summary>
    Private _GeorgianDate As DateTime = Today
    Public Property GeorgianDate() As DateTime
        Get
            Return _GeorgianDate
        End Get
        Set(ByVal value As DateTime)
            _GeorgianDate = value
        End Set
    End Property

    Private _Month As Integer
    Public Property Month() As Integer
        Get
            ' Recomputed from the Gregorian date on every read through PersianCalendar, and the
            ' result is written back to the field; Day below works the same way.
            Dim persianDate As PersianCalendar = New PersianCalendar()

            _Month = persianDate.GetMonth(Me._GeorgianDate)
            Return _Month
        End Get
        Set(ByVal value As Integer)
            _Month = value
        End Set
    End Property

    Private _Day As Integer
    Public Property Day() As Integer
        Get
            Dim persianDate As PersianCalendar = New PersianCalendar()
            _Day = persianDate.GetDayOfMonth(Me._GeorgianDate)
            Return _Day
        End Get
        Set(ByVal value As Integer)
            _Day = value
        End Set
    End Property

    ''' <summary>
    ''' Not derived from GeorgianDate; stays 0 until a caller sets it.
    ''' </summary>
    Private _HijriYear As Integer
    Public Property HijriYear() As Integer
        Get
            Return _HijriYear
        End Get
        Set(ByVal value As Integer)
            _HijriYear = value
        End Set
    End Property

    Private _HijriMonth As Integer
    Public Property HijriMonth() As Integer
        Get
            Return _HijriMonth
        End Get
        Set(ByVal value As Integer)
            _HijriMonth = value
        End Set
    End Property

    Private _HijriDay As Integer
    Public Property HijriDay() As Integer
        Get
            Return _HijriDay
        End Get
        Set(ByVal value As Integer)
            _HijriDay = value
        End Set
    End Property
    Private _Events As List(Of EventClass) = New List(Of EventClass)()
    Public Property Events() As List(Of EventClass)
        Get
            Return _Events
        End Get
        Set(ByVal value As List(Of EventClass))
            _Events = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the first event whose title equals the argument, or Nothing. Titles are not kept
    ''' unique, so a later duplicate is never returned here.
    ''' </summary>
    Public ReadOnly Property Events(title As String) As EventClass
        Get
            For Each e As EventClass In Me._Events
                If e.Title = title Then
                    Return e
                End If
            Next

            Return Nothing
        End Get
    End Property

    Private _Holiday As Boolean = False
    Public Property Holiday() As Boolean
        Get
            Return _Holiday
        End Get
        Set(ByVal value As Boolean)
            _Holiday = value
        End Set
    End Property

    ''' <summary>
    ''' Weekday of the Gregorian date, which is the same weekday in every calendar.
    ''' </summary>
    Public ReadOnly Property DayOfWeek As DayOfWeek
        Get
            Return _GeorgianDate.DayOfWeek
        End Get

    End Property
End Class
