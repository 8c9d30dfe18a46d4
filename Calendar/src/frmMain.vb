''' <summary>
''' Shows one day in the Persian, Gregorian and Hijri calendars, with its events in a coloured list,
''' and lets the user step a day back or forward, add an event or search. Every display goes through
''' ShowDay, which reloads the file at DATA_PATH and keeps the found day in _the_day. The step and
''' add handlers start from that day's Gregorian date, so Load must fill it first. The constructor
''' publishes the instance in MAIN_FORM so the tray can show it again.
''' </summary>
Public Class frmMain

#Region "Fields"
    Private _the_day As DayClass
    Private _strings As New StringProvider()
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        MAIN_FORM = Me
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Reads the data file again, as the other forms do, and writes the day in the three calendars.
    ''' </summary>
    Private Sub ShowDay(ByVal theDate As DateTime)
        Try
            ' If the load or the lookup throws, the labels, the list and _the_day keep their
            ' earlier values.
            _the_day = Calendar88.Load(DATA_PATH).Days(theDate)
            lbl_shamsi.Text = _strings.ShamsiDate.GetFormatted(_the_day.DayOfWeek, _the_day.Day, _the_day.Month)
            lbl_georgian.Text = _strings.GeorgianDate.GetFormatted(_the_day.DayOfWeek, _the_day.GeorgianDate.Day, _the_day.GeorgianDate.Month, _the_day.GeorgianDate.Year)
            lbl_hijri.Text = _strings.HijriDate.GetFormatted(_the_day.DayOfWeek, _the_day.HijriDay, _the_day.HijriMonth, _the_day.HijriYear)

            lv.Items.Clear()
            For Each evt As EventClass In _the_day.Events
                lv.Items.Add(New ListViewItem(evt.Title) With {.ForeColor = Color.FromArgb(evt.ForeColor), _
                                                               .BackColor = Color.FromArgb(evt.BackColor)})
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ShowDay(Today)
    End Sub

    ''' <summary>
    ''' The tray shows this same window again, so closing it by the user only hides it.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub

    Private Sub btn_prev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prev.Click
        ShowDay(_the_day.GeorgianDate.AddDays(-1))
    End Sub

    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        ' Lookups ignore the year, so stepping from 1405/12/29 (2027-03-20) to 2027-03-21 shows
        ' the stored 1/1, which is dated 2026-03-21.
        ShowDay(_the_day.GeorgianDate.AddDays(1))
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        ' The dialog saves to the file itself, so reloading on OK is what lists the new event;
        ' Cancel leaves the display as it was.
        If New frm_add_event(_the_day).ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ShowDay(_the_day.GeorgianDate)
        End If
    End Sub

    Private Sub btn_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_search.Click
        Dim dialog As New frm_search_event()
        dialog.ShowDialog()
    End Sub
#End Region
End Class
