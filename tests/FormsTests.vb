''' <summary>
''' Drives the real windows through the tray menu, as a user would, against a fresh copy of the data
''' file. Each test writes the events it needs, opens the main window with OpenMain and answers
''' modal dialogs with WhenShown. That handler must be registered before the click that opens the
''' dialog, because ShowDialog blocks until the dialog closes. Windows are hidden at the end, not
''' closed, and OpenMain resets MAIN_FORM so each test gets a new main window.
''' </summary>
Public Class FormsTests
    <Fact>
    Public Sub MainWindowShowsTodayInThreeCalendarsWithItsEventsAndMovesByOneDay()
        Dim cal As Calendar88 = NewDataFile()
        cal.Days(Today).Events.Add(New EventClass With {.Title = "a", .ForeColor = Color.Red.ToArgb, .BackColor = Color.Yellow.ToArgb})
        ' Saving before OpenMain matters, since the main window reads the file, not this in-memory
        ' calendar.
        cal.Save(DATA_PATH)
        Dim s As New StringProvider(), d As DayClass = cal.Days(Today)

        Dim main As frmMain = OpenMain()
        Assert.Equal(s.ShamsiDate.GetFormatted(d.DayOfWeek, d.Day, d.Month), main.lbl_shamsi.Text)
        Assert.Equal(s.GeorgianDate.GetFormatted(d.DayOfWeek, d.GeorgianDate.Day, d.GeorgianDate.Month, d.GeorgianDate.Year), main.lbl_georgian.Text)
        Assert.Equal(s.HijriDate.GetFormatted(d.DayOfWeek, d.HijriDay, d.HijriMonth, d.HijriYear), main.lbl_hijri.Text)
        ' Single also checks that exactly one item is listed.
        Dim item As ListViewItem = main.lv.Items.Cast(Of ListViewItem)().Single()
        Assert.Equal("a", item.Text)
        Assert.Equal(Color.Red.ToArgb, item.ForeColor.ToArgb)
        Assert.Equal(Color.Yellow.ToArgb, item.BackColor.ToArgb)

        main.btn_next.PerformClick()
        Dim nextDay As DayClass = cal.Days(Today.AddDays(1))
        Assert.Equal(s.ShamsiDate.GetFormatted(nextDay.DayOfWeek, nextDay.Day, nextDay.Month), main.lbl_shamsi.Text)
        ' Tomorrow has no events, which shows that ShowDay clears the list before filling it.
        Assert.Empty(main.lv.Items)
        main.btn_prev.PerformClick()
        ' Two steps back from tomorrow land on yesterday.
        main.btn_prev.PerformClick()
        Dim yesterday As DayClass = cal.Days(Today.AddDays(-1))
        Assert.Equal(s.ShamsiDate.GetFormatted(yesterday.DayOfWeek, yesterday.Day, yesterday.Month), main.lbl_shamsi.Text)
        main.Hide()
    End Sub

    <Fact>
    Public Sub AddEventOkSavesAndListsItAndKeepsTheColoursCancelSavesNothing()
        NewDataFile()
        Dim main As frmMain = OpenMain()
        WhenShown("frm_add_event", Sub(f)
                                       ' The surrounding spaces check that the title is trimmed
                                       ' before it is saved.
                                       Control(Of TextBox)(f, "txt_title").Text = " new "
                                       Control(Of Button)(f, "btn_backcolor").BackColor = Color.Yellow
                                       ' Both are set, because OK stores the button colour in the
                                       ' event and remembers the sample colour for the next
                                       ' dialog.
                                       Control(Of Label)(f, "lbl_sample").BackColor = Color.Yellow
                                       Control(Of Button)(f, "btn_ok").PerformClick()
                                   End Sub)
        main.btn_add.PerformClick()
        Assert.Equal("new", main.lv.Items(0).Text)
        Dim evt As EventClass = Calendar88.Load(DATA_PATH).Days(Today).Events.Single()
        Assert.Equal("new", evt.Title)
        Assert.Equal(Color.Yellow.ToArgb, evt.BackColor)

        Dim sample As Color
        WhenShown("frm_add_event", Sub(f)
                                       sample = Control(Of Label)(f, "lbl_sample").BackColor
                                       Control(Of TextBox)(f, "txt_title").Text = "other"
                                       Control(Of Button)(f, "btn_cancel").PerformClick()
                                   End Sub)
        main.btn_add.PerformClick()
        ' The second dialog starts with the yellow remembered from the first OK.
        Assert.Equal(Color.Yellow.ToArgb, sample.ToArgb)
        ' Cancel saved nothing, so only the first event is stored.
        Assert.Single(Calendar88.Load(DATA_PATH).Days(Today).Events)
        main.Hide()
    End Sub

    <Fact>
    Public Sub SearchListsMatchingEventsWithTheirDatesAndBlankListsAll()
        Dim cal As Calendar88 = NewDataFile()
        cal.Days(1, 2).Events.Add(New EventClass With {.Title = "birthday"})
        cal.Days(2, 3).Events.Add(New EventClass With {.Title = "meeting"})
        cal.Save(DATA_PATH)
        Dim found As String() = Nothing, all As Integer
        WhenShown("frm_search_event", Sub(f)
                                          Dim lv As ListView = Control(Of ListView)(f, "lv")
                                          Control(Of TextBox)(f, "txt_title").Text = "birth"
                                          Control(Of Button)(f, "btn_search").PerformClick()
                                          ' The first column holds the date as year/month/day,
                                          ' with the year from GetNowYear, and the second column
                                          ' holds the title.
                                          found = lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text).ToArray()
                                          Control(Of TextBox)(f, "txt_title").Text = " "
                                          ' A title of only a space lists both events.
                                          Control(Of Button)(f, "btn_search").PerformClick()
                                          all = lv.Items.Count
                                          Control(Of Button)(f, "btn_cancel").PerformClick()
                                      End Sub)
        Dim main As frmMain = OpenMain()
        main.btn_search.PerformClick()
        Assert.Equal({Calendar88.GetNowYear() & "/1/2 birthday"}, found)
        Assert.Equal(2, all)
        main.Hide()
    End Sub
End Class
