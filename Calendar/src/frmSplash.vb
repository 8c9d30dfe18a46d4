''' <summary>
''' Shows a fading splash that hides itself after a timer count or a click, and sets up the tray
''' icon through which the rest of the application is reached. On load it makes sure the data file
''' exists, restoring it from an embedded resource if the user agrees, and then builds a seven-item
''' tray menu. The menu items and icon events either read a day's events or open the main form or
''' the phone book program. Events are read by converting a date to its Persian month and day and
''' looking that up in freshly loaded calendar data. Closing this form ends the whole process, so it
''' stays alive, only hidden, while the application runs.
''' </summary>
Public NotInheritable Class frmSplash
    ''' <summary>
    ''' Counts timer ticks; StartMain runs on the tick that finds it at 4, which is the fifth tick.
    ''' </summary>
    Private __time As Integer = 0                       ' Disply Time
    ''' <summary>
    ''' When True, hiding the splash also opens the calendar window.
    ''' </summary>
    Private __show As Boolean = False                   ' Show main window?

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmSplash_Load
    End Sub

#Region "Form Events"
    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        lblYear.Text = Calendar88.GetNowYear()
        InitData()
        ' The menu and icon are created after InitData, so a start that the user cancels, which
        ' ends the process, never shows a tray icon.
        __context_menu = New ContextMenu()
        __context_menu.MenuItems.Add("نمایش تقویم", AddressOf Context_ShowCalendar)
        __context_menu.MenuItems.Add("رویدادهای امروز", AddressOf Context_ShowTodayEvents)
        __context_menu.MenuItems.Add("رویدادهای فردا", AddressOf Context_ShowTomorrowEvents)
        __context_menu.MenuItems.Add("رویدادهای دیروز", AddressOf Context_ShowYesterdayEvents)
        __context_menu.MenuItems.Add("دفترچه تلفن", AddressOf Context_ShowPhonebook)
        __context_menu.MenuItems.Add("درباره", AddressOf Context_About)
        __context_menu.MenuItems.Add("خروج", AddressOf Context_End)
        ' Assigning the WithEvents field connects the balloon-click and double-click handlers
        ' below, and the icon is owned by the components container.
        __notify_icon = New NotifyIcon(components) With {.Icon = My.Resources.Calendar1, _
                                                         .ContextMenu = __context_menu, _
                                                         .Visible = True}
    End Sub
    Private Sub splash_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        StartMain()
    End Sub
    ''' <summary>
    ''' Ends the process, not just this form, and the Exit menu item reaches this point through
    ''' Close.
    ''' </summary>
    Private Sub frmSplash_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub
#End Region

#Region "Application Icon"
    ''' <summary>
    ''' Context_End calls this before closing, so the tray icon is hidden and released before End
    ''' stops the process.
    ''' </summary>
    Private Sub RemoveIcon()
        __notify_icon.Visible = False
        __notify_icon.Dispose()
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Builds one bullet line per event title, each ending in CRLF. For events "A" and "B" the
    ''' result is "● A" CRLF "● B" CRLF. A day without events yields an empty string, which the
    ''' callers replace with a placeholder.
    ''' </summary>
    Private Function GetEvents(ByVal theDay As DateTime) As String
        Dim theDayClass As DayClass = GetDayClass(theDay)
        Dim retval As String = ""
        For Each ev As EventClass In theDayClass.Events
            retval &= "● " & ev.Title & vbCrLf
        Next ev
        Return retval
    End Function
    ''' <summary>
    ''' Does nothing when the data file is present. Otherwise, Cancel ends the program and OK
    ''' recreates the file from the embedded original data.
    ''' </summary>
    Private Sub InitData()
        Try
            Dim file As New IO.FileInfo(DATA_PATH)
            If file.Exists = False Then
                Select Case xMessageBox.Show("فایل داده ای برنامه در مسیر یافت نشد!" & vbCrLf & "آیا می خواهید فایل داده ای بازسازی گردد؟", xMessageBox.Buttons.OkCancel, xMessageBox.Icons.Question, "خطا در هنگام اجرای برنامه")
                    Case MsgBoxResult.Cancel
                        End
                    Case MsgBoxResult.Ok
                        ' CreateNew fails if the file already exists; the outer Catch reports that
                        ' and any other error. A file left half written is removed.
                        Dim s As New IO.FileStream(DATA_PATH, IO.FileMode.CreateNew)
                        Try
                            s.Write(My.Resources.original_data, 0, My.Resources.original_data.Length)
                        Catch ex As Exception
                            s.Close()
                            IO.File.Delete(DATA_PATH)
                            Throw
                        Finally
                            s.Close()
                        End Try
                End Select
            End If
        Catch ex As Exception
            xMessageBox.Show("ساخت فایل داده ای برنامه با خطا مواجه گردید" & vbCrLf & ex.Message, xMessageBox.Buttons.OKOnly, xMessageBox.Icons.Critical, "خطا در هنگام اجرای برنامه")
        End Try
    End Sub

    ''' <summary>
    ''' The data file is read again on every call. Only month and day are used, so a date maps to
    ''' the same entry in every Persian year; for example, 21 March 2023 is Persian month 1, day 1,
    ''' giving cal.Days(1, 1).
    ''' </summary>
    Private Function GetDayClass(ByVal theDay As DateTime) As DayClass
        Dim cal As Calendar88 = Calendar88.Load(DATA_PATH)
        Dim pers As New System.Globalization.PersianCalendar()
        Dim month As Integer = pers.GetMonth(theDay)
        Dim dayOfMonth As Integer = pers.GetDayOfMonth(theDay)
        Return cal.Days(month, dayOfMonth)
    End Function
#End Region

#Region "Events"
    Private Sub __notify_icon_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles __notify_icon.BalloonTipClicked
        Context_ShowCalendar()
    End Sub
    Private Sub __notify_icon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles __notify_icon.MouseDoubleClick
        Context_ShowCalendar()
    End Sub
#End Region

#Region "Timers"
    Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr.Tick
        If __time = 4 Then
            StartMain()
        Else
            __time += 1
        End If
    End Sub
    Private Sub StartMain()
        ' Stopping the timer keeps a later tick from hiding the splash again after Context_About
        ' shows it.
        tmr.Enabled = False
        Hide()
        If __show Then Context_ShowCalendar()
    End Sub
    Private Sub tmr_transparent_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_transparent.Tick
        ' At 0.03 per tick, going from 0 to full opacity takes 34 ticks (33 ticks reach 0.99).
        If Me.Opacity < 1 Then Me.Opacity += 0.03
    End Sub
#End Region

#Region "Context Menu"
    Private Sub Context_End()
        RemoveIcon()
        Close()
    End Sub
    Private Sub Context_ShowCalendar()
        ' Reuses the existing main form when MAIN_FORM is set, instead of creating another.
        If MAIN_FORM Is Nothing Then
            Dim f As New frmMain()
            f.Show()
        Else
            MAIN_FORM.Show()
        End If
    End Sub
    ''' <summary>
    ''' Shows the splash again as an about box; because the timer stays off, it remains until
    ''' clicked, and the click hides it through StartMain.
    ''' </summary>
    Private Sub Context_About()
        Try
            Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Context_ShowPhonebook()
        Try
            ' Expects PhoneBook.exe in APP_PATH; any failure to start it is reported in a message
            ' instead of being thrown.
            Dim s As New ProcessStartInfo(APP_PATH & "\PhoneBook.exe", "-nologo")
            Process.Start(s)
        Catch ex As Exception
            xMessageBox.Show("اجرای برنامه دفترچه تلفن با خطا مواجه گردید" & vbCrLf & "امکان رفع مشکل با نصب مجدد برنامه وجود دارد", xMessageBox.Buttons.OKOnly, xMessageBox.Icons.Critical, "خطا")
        End Try
    End Sub
    Private Sub Context_ShowTodayEvents()
        Dim s As String = GetEvents(Today)
        __notify_icon.BalloonTipTitle = "امروز"
        ' Length is converted to Boolean, so any nonzero length counts as having events.
        If s.Length Then
            __notify_icon.BalloonTipText = s
        Else
            __notify_icon.BalloonTipText = "[یافت نشد]"
        End If
        ' A timeout of 0 leaves the display duration to the system.
        __notify_icon.ShowBalloonTip(0)
    End Sub
    Private Sub Context_ShowTomorrowEvents()
        Dim retval As String = GetEvents(Today.AddDays(1))
        __notify_icon.BalloonTipTitle = "فردا"
        If retval.Length Then
            __notify_icon.BalloonTipText = retval
        Else
            __notify_icon.BalloonTipText = "[یافت نشد]"
        End If
        __notify_icon.ShowBalloonTip(0)
    End Sub
    Private Sub Context_ShowYesterdayEvents()
        Dim s As String = GetEvents(Today.AddDays(-1))
        __notify_icon.BalloonTipTitle = "دیروز"
        If s.Length Then
            __notify_icon.BalloonTipText = s
        Else
            __notify_icon.BalloonTipText = "[یافت نشد]"
        End If
        __notify_icon.ShowBalloonTip(0)
    End Sub
#End Region
End Class
