' Supplies display text for dates in three calendars. Each calendar has its own nested class with
' a month-name table, a weekday-name lookup and a formatter that joins these with the day number.
' A StringProvider creates one instance of each nested class, and its read-only properties return
' those same instances. Each month table has 13 slots with an empty slot 0, so months 1 to 12
' index directly; NumberStrings follows the same pattern for days.
Imports System

Public Class StringProvider

    #Region "Shamsi"
    Public Class Shamsi
        ''' <summary>
        ''' New String(12) declares indices 0 to 12, so a month outside that range throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private _MonthString As String() = New String(12) {"", "فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}
        ''' <summary>
        ''' Default property, so an instance can be indexed directly, as in shamsi(3).
        ''' </summary>
        Default Public ReadOnly Property MonthString(month As Integer) As String
            Get
                Return _MonthString(month)
            End Get
        End Property

        Public ReadOnly Property WeekDay(day As DayOfWeek) As String
            Get
                Select Case day
                    Case DayOfWeek.Friday
                        Return "جمعه"
                    Case DayOfWeek.Monday
                        Return "دوشنبه"
                    Case DayOfWeek.Saturday
                        Return "شنبه"
                    Case DayOfWeek.Sunday
                        Return "یکشنبه"
                    Case DayOfWeek.Thursday
                        Return "پنجشنبه"
                    Case DayOfWeek.Tuesday
                        Return "سه شنبه"
                    Case DayOfWeek.Wednesday
                        Return "چهارشنبه"
                    ' Reached only for values outside the seven named DayOfWeek members, such as
                    ' an integer 9 cast to DayOfWeek.
                    Case Else

                        Return ""
                End Select
            End Get
        End Property



        ''' <summary>
        ''' Takes no year. The format string is built with today's Persian year from
        ''' Calendar88.GetNowYear appended after a fixed word, so a day from another year still
        ''' shows the current year. The output order is weekday, day number, month name.
        ''' </summary>
        Public ReadOnly Property GetFormatted(dayOfWeek As DayOfWeek, day As Integer, month As Integer) As String
            Get
                Return String.Format("{0} {1} {2} سال " & Calendar88.GetNowYear(), WeekDay(dayOfWeek), day, Me.MonthString(month))
            End Get
        End Property

    End Class
    #End Region

    #Region "Georgian"
    Public Class Georgian
        Private _MonthString As String() = New String(12) {"", "January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
        Default Public ReadOnly Property MonthString(month As Integer) As String
            Get
                Return _MonthString(month)
            End Get
        End Property

        Public ReadOnly Property WeekDay(day As DayOfWeek) As String
            Get
                ' Uses the enum member name, so the text is an English name such as Monday.
                Return day.ToString()
            End Get
        End Property

        ''' <summary>
        ''' The order is weekday, month name, day, year; for example Friday, day 7, month 3 and year
        ''' 5 give "Friday March 7 5".
        ''' </summary>
        Public ReadOnly Property GetFormatted(dayOfWeek As DayOfWeek, day As Integer, month As Integer, year As Integer) As String
            Get
                Return String.Format("{0} {1} {2} {3}", Me.WeekDay(dayOfWeek), Me.MonthString(month), day, year)
            End Get
        End Property
    End Class
    #End Region

    #Region "Hijri"
    Public Class Hijri
        Private _MonthString As String() = New String(12) {"", "محرم", "صفر", "ربیع الاول", "ربیع الثانی", "جمادی الاول", "جمادی الثانی", "رجب", "شعبان", "رمضان", "شوال", "ذی القعده", "ذی الحجه"}

        Default Public ReadOnly Property MonthString(month As Integer) As String
            Get
                Return _MonthString(month)
            End Get
        End Property

        Public ReadOnly Property WeekDay(day As DayOfWeek) As String
            Get
                Select Case day
                    Case DayOfWeek.Friday
                        Return "الجمعة"
                    Case DayOfWeek.Monday
                        Return "اّثنين"
                    Case DayOfWeek.Saturday
                        Return "السبت"
                    Case DayOfWeek.Sunday
                        Return "اّحد"
                    Case DayOfWeek.Thursday
                        Return "الخميس"
                    Case DayOfWeek.Tuesday
                        Return "الثِثاء"
                    Case DayOfWeek.Wednesday
                        Return "اّربعاء"
                    Case Else

                        Return ""
                End Select
            End Get
        End Property



        ''' <summary>
        ''' Same pieces as the Georgian formatter, but with the day number before the month name;
        ''' the year is printed as it is passed in.
        ''' </summary>
        Public ReadOnly Property GetFormatted(dayOfWeek As DayOfWeek, day As Integer, month As Integer, year As Integer) As String
            Get
                Return String.Format("{0} {1} {2} {3}", Me.WeekDay(dayOfWeek), day, Me.MonthString(month), year)
            End Get
        End Property
    End Class
    #End Region

    ''' <summary>
    ''' 32 entries: index 0 is empty and indices 1 to 31 match day-of-month numbers, enough for the
    ''' longest Persian month.
    ''' </summary>
    Public NumberStrings As String() = New String() {"", "اول", "دوم", "سوم", "چهارم", "پنجم", "ششم", "هفتم", "هشتم", "نهم", "دهم", "یازدهم", "دوازدهم", "سیزدهم", "چهاردهم", "پانزدهم", "شانزدهم", "هفدهم", "هجدهم", "نوزدهم", "بیستم", "بیست و یکم", "بیست و دوم", "بیست و سوم", _
 "بیست و چهارم", "بیست و پنجم", "بیست و ششم", "بیست و هفتم", "بیست و هشتم", "بیست و نهم", "سی ام", "سی و یکم"}

    Private _ShamsiDate As Shamsi = New Shamsi()
    Public ReadOnly Property ShamsiDate() As Shamsi
        Get
            Return _ShamsiDate
        End Get
    End Property

    Private _GeorgianDate As Georgian = New Georgian()
    Public ReadOnly Property GeorgianDate() As Georgian
        Get
            Return _GeorgianDate
        End Get
    End Property

    Private _HijriDate As Hijri = New Hijri()
    Public ReadOnly Property HijriDate() As Hijri
        Get
            Return _HijriDate
        End Get
    End Property

End Class
