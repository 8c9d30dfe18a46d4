' Dialog for adding an event to one calendar day. On load it puts the day in the caption and seeds
' the colour buttons and a sample label from the remembered LAST_FORECOLOR and LAST_BACKCOLOR.
' Each colour button opens a ColorDialog and copies the pick onto itself and the sample. OK
' reloads the calendar from DATA_PATH, appends an event built from the inputs to the matching day,
' saves, then remembers the sample's colours.
Imports System.Windows.Forms

Public Class frm_add_event

#Region "Fields"
    ''' <summary>
    ''' Only GeorgianDate, Month and Day of this day are read.
    ''' </summary>
    Private _the_day As DayClass
#End Region

#Region "Constructors"
    Public Sub New(ByVal theDay As DayClass)
        MyBase.New()
        Me.InitializeComponent()
        _the_day = theDay
    End Sub
#End Region

#Region "Methods"
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Try
            ' The calendar is reloaded from disk, and the passed day serves only as the lookup
            ' key, so the event is added to the stored copy of that day.
            Dim theCalendar As Calendar88 = Calendar88.Load(DATA_PATH)
            Dim theDay As DayClass = theCalendar.Days(_the_day.GeorgianDate)
            theDay.Events.Add( _
             New EventClass() With _
             {.Title = txt_title.Text.Trim, _
              .Remind = chk_remind.Checked, _
              .ForeColor = btn_forecolor.BackColor.ToArgb, _
              .BackColor = btn_backcolor.BackColor.ToArgb})
            theCalendar.Save(DATA_PATH)
            LAST_BACKCOLOR = lbl_sample.BackColor
            LAST_FORECOLOR = lbl_sample.ForeColor
            ' This is reached only after the save succeeds. If anything above throws, the
            ' remembered colours stay unchanged, the error is shown and the dialog stays open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            xMessageBox.Show("ذخیره رویداد با خطا مواجه گردید" & vbCrLf & ex.Message, xMessageBox.Buttons.OKOnly, xMessageBox.Icons.Critical, "خطا")
        End Try
    End Sub

    Private Sub btn_forecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_forecolor.Click
        Try
            Dim dialog As ColorDialog = New ColorDialog() With {.AllowFullOpen = True, _
                                                                .Color = LAST_FORECOLOR}
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                btn_forecolor.BackColor = dialog.Color
                lbl_sample.ForeColor = dialog.Color
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btn_backcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_backcolor.Click
        Try
            Dim dialog As ColorDialog = New ColorDialog() With {.AllowFullOpen = True, _
                                                                .Color = LAST_BACKCOLOR}
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                btn_backcolor.BackColor = dialog.Color
                lbl_sample.BackColor = dialog.Color
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frm_add_event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The caption is a format string. Its {0} placeholder receives the current year, not
            ' the day's own year, then month/day.
            Me.Text = String.Format(Me.Text, Calendar88.GetNowYear & "/" & _the_day.Month & "/" & _the_day.Day)
            btn_forecolor.BackColor = LAST_FORECOLOR
            lbl_sample.ForeColor = LAST_FORECOLOR
            btn_backcolor.BackColor = LAST_BACKCOLOR
            lbl_sample.BackColor = LAST_BACKCOLOR
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
