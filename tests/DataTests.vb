Imports System.Globalization

Public Class DataTests
    <Fact>
    Public Sub ShippedDataHoldsEveryPersianDayOf1405()
        Dim cal As Calendar88 = NewDataFile()
        Dim pers As New PersianCalendar()
        For month As Integer = 1 To 12
            ' For 1405 this gives 31 days in months 1 to 6, 30 in months 7 to 11 and 29 in month
            ' 12, so 6×31 + 5×30 + 29 = 365, the count checked after the loops.
            For day As Integer = 1 To pers.GetDaysInMonth(1405, month)
                Dim found As DayClass = cal.Days(month, day)
                ' Building a DateTime with a PersianCalendar converts the Persian date to its
                ' Gregorian one.
                Assert.Equal(New DateTime(1405, month, day, pers), found.GeorgianDate)
                Assert.Equal(New HijriCalendar().GetDayOfMonth(found.GeorgianDate), found.HijriDay)
            Next
        Next
        Assert.Equal(365, cal.Days.Count)
    End Sub

    <Fact>
    Public Sub SaveAndLoadRoundTripEventsMissingFileGivesNothingAndAFailedSaveThrows()
        Dim cal As Calendar88 = NewDataFile()
        cal.Days(New Date(2026, 5, 1)).Events.Add(New EventClass With {.Title = "x", .Remind = True, .ForeColor = Color.Red.ToArgb})
        cal.Save(DATA_PATH)

        ' Events is indexed here by title.
        Dim evt As EventClass = Calendar88.Load(DATA_PATH).Days(New Date(2026, 5, 1)).Events("x")
        Assert.True(evt.Remind)
        Assert.Equal(Color.Red.ToArgb, evt.ForeColor)
        ' BackColor was never set, yet it comes back as white after the round trip.
        Assert.Equal(Color.White.ToArgb, evt.BackColor)
        ' Load gives Nothing for a missing file instead of throwing, while Save into a missing
        ' folder throws an IOException or a subclass of it.
        Assert.Null(Calendar88.Load(IO.Path.Combine(IO.Path.GetTempPath(), "missing.xml")))
        Assert.ThrowsAny(Of IO.IOException)(Sub() cal.Save(IO.Path.Combine(IO.Path.GetTempPath(), "missing", "calendar.dll")))
    End Sub

    <Fact>
    Public Sub LookupsGoByPersianMonthAndDayOnly()
        Dim cal As Calendar88 = NewDataFile()
        ' 2026-03-21 is 1405/1/1 and 2027-03-20 is 1405/12/29, the last day: 1405 has no 12/30.
        Assert.Equal(New Date(2026, 3, 21), cal.Days(1, 1).GeorgianDate)
        Assert.Equal(New Date(2027, 3, 20), cal.Days(New Date(2027, 3, 20)).GeorgianDate)
        ' 2027-03-21 is 1406/1/1, and since only month and day are matched, the lookup returns the
        ' 1405/1/1 entry.
        Assert.Equal(New Date(2026, 3, 21), cal.Days(New Date(2027, 3, 21)).GeorgianDate)
        Assert.Null(cal.Days(12, 30))
    End Sub

    <Fact>
    Public Sub DayClassTakesPersianMonthDayAndWeekdayFromGregorianDate()
        Dim d As New DayClass(New Date(2024, 3, 20))
        ' Month stays derived from the Gregorian date: 2024-03-20 is 1403/1/1, a Wednesday, so
        ' assigning 7 does not hold.
        d.Month = 7
        Assert.Equal(1, d.Month)
        Assert.Equal(1, d.Day)
        Assert.Equal(DayOfWeek.Wednesday, d.DayOfWeek)
        Assert.Equal(12, New DayClass(New Date(2024, 3, 19)).Month)
    End Sub

    <Fact>
    Public Sub StringProviderWritesTheThreeCalendars()
        Dim s As New StringProvider()
        ' The Persian text takes its year from GetNowYear, not from an argument, and writes month
        ' 3 by name.
        Assert.Equal("جمعه 3 خرداد سال " & Calendar88.GetNowYear(), s.ShamsiDate.GetFormatted(DayOfWeek.Friday, 3, 3))
        Assert.Equal("Friday May 24 2024", s.GeorgianDate.GetFormatted(DayOfWeek.Friday, 24, 5, 2024))
        Assert.Equal("الجمعة 16 ذی القعده 1445", s.HijriDate.GetFormatted(DayOfWeek.Friday, 16, 11, 1445))
    End Sub
End Class
