''' <summary>
''' Starts the splash as the program does and checks the tray: the year label, the icon with its
''' menu, the first run that writes the data file, the event balloons, reopening the main window,
''' the phone book error and About. Menu entries are clicked by their Persian text through
''' ClickMenu.
''' </summary>
Public Class TrayTests
    <Fact>
    Public Sub StartShowsTheYearAndTheTrayIconWithItsMenu()
        NewDataFile()
        Dim splash As frmSplash = StartSplash()
        Assert.Equal(Calendar88.GetNowYear(), splash.lblYear.Text)
        Assert.True(splash.__notify_icon.Visible)
        Assert.Same(splash.__context_menu, splash.__notify_icon.ContextMenu)
        Assert.Equal({"نمایش تقویم", "رویدادهای امروز", "رویدادهای فردا", "رویدادهای دیروز", "دفترچه تلفن", "درباره", "خروج"},
                     splash.__context_menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
    End Sub

    <Fact>
    Public Sub FirstRunOkWritesTheShippedDataFile()
        ' A new random name under the temp folder means no data file exists, which is the
        ' first-run case.
        DATA_PATH = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        Dim buttons As String() = Nothing
        WhenShown("frm_MessageBox", Sub(f)
                                        buttons = VisibleButtons(f)
                                        Control(Of Button)(f, "btn_ok").PerformClick()
                                    End Sub)
        StartSplash()
        ' The first run asks with OK and Cancel, and answering OK writes the shipped data byte for
        ' byte.
        Assert.Equal({"btn_cancel", "btn_ok"}, buttons)
        Assert.Equal(My.Resources.original_data, IO.File.ReadAllBytes(DATA_PATH))
    End Sub

    <Fact>
    Public Sub EventsOfTodayTomorrowAndYesterdayShowInTheBalloon()
        Dim cal As Calendar88 = NewDataFile()
        cal.Days(Today).Events.Add(New EventClass With {.Title = "a"})
        cal.Days(Today.AddDays(1)).Events.Add(New EventClass With {.Title = "b"})
        cal.Days(Today.AddDays(1)).Events.Add(New EventClass With {.Title = "c"})
        cal.Save(DATA_PATH)
        Dim splash As frmSplash = StartSplash()

        ClickMenu(splash, "رویدادهای امروز")
        Assert.Equal("امروز", splash.__notify_icon.BalloonTipTitle)
        ' Each event is one line, a bullet and its title followed by CRLF; a day with no events
        ' shows a fixed placeholder instead.
        Assert.Equal("● a" & vbCrLf, splash.__notify_icon.BalloonTipText)
        ClickMenu(splash, "رویدادهای فردا")
        Assert.Equal("فردا", splash.__notify_icon.BalloonTipTitle)
        Assert.Equal("● b" & vbCrLf & "● c" & vbCrLf, splash.__notify_icon.BalloonTipText)
        ClickMenu(splash, "رویدادهای دیروز")
        Assert.Equal("دیروز", splash.__notify_icon.BalloonTipTitle)
        Assert.Equal("[یافت نشد]", splash.__notify_icon.BalloonTipText)
    End Sub

    <Fact>
    Public Sub ShowCalendarAgainShowsTheSameWindowAlsoAfterClosing()
        NewDataFile()
        Dim splash As frmSplash = StartSplash()
        ' Reset so the first click creates the window rather than reusing one from another test.
        MAIN_FORM = Nothing
        ClickMenu(splash, "نمایش تقویم")
        Dim first As frmMain = MAIN_FORM
        Assert.True(first.Visible)
        ClickMenu(splash, "نمایش تقویم")
        Assert.Same(first, MAIN_FORM)

        first.Close()
        Assert.False(first.Visible)
        ' Close is cancelled by FormClosing and turned into Hide, so the form is still alive for
        ' the next click.
        Assert.False(first.IsDisposed)
        ClickMenu(splash, "نمایش تقویم")
        Assert.Same(first, MAIN_FORM)
        Assert.True(first.Visible)
        first.Hide()
    End Sub

    <Fact>
    Public Sub PhonebookThatCannotStartGivesAnError()
        NewDataFile()
        Dim splash As frmSplash = StartSplash()
        ' Pointing APP_PATH at the temp folder makes the phone book fail to start, which must give
        ' an error box with only OK.
        APP_PATH = IO.Path.GetTempPath()
        Dim title As String = Nothing, buttons As String() = Nothing
        WhenShown("frm_MessageBox", Sub(f)
                                        title = f.Text
                                        buttons = VisibleButtons(f)
                                        Control(Of Button)(f, "btn_ok").PerformClick()
                                    End Sub)
        ClickMenu(splash, "دفترچه تلفن")
        Assert.Equal("خطا", title)
        Assert.Equal({"btn_ok"}, buttons)
    End Sub

    <Fact>
    Public Sub AboutShowsTheSplashAgain()
        NewDataFile()
        Dim splash As frmSplash = StartSplash()
        ' Hiding the splash first shows that About makes it visible again.
        splash.Hide()
        ClickMenu(splash, "درباره")
        Assert.True(splash.Visible)
    End Sub
End Class
