''' <summary>
''' Reloads the calendar file on each search click and lists every event whose title contains the
''' trimmed search text, an ordinal case-sensitive match. An empty box matches all events. Rows show
''' the current year with the day's month and day, then the title, and carry the day's GeorgianDate
''' as their tag. Any failure shows an error box. Cancel closes the form.
''' </summary>
Public Class frm_search_event

    Private Sub btn_search_Click(sender As Object, e As EventArgs) Handles btn_search.Click
        Try
            Dim calendar As Calendar88 = Calendar88.Load(DATA_PATH)


            lv.Items.Clear()

            For Each day As DayClass In calendar.Days
                For Each evt As EventClass In day.Events

                    If evt.Title.Contains(txt_title.Text.Trim) Then
                        Dim itm As New ListViewItem(String.Format(Calendar88.GetNowYear & "/{0}/{1}", day.Month, day.Day))
                        itm.Tag = day.GeorgianDate

                        With itm
                            .SubItems.Add(evt.Title)
                        End With

                        lv.Items.Add(itm)
                    End If

                Next

            Next

        Catch ex As Exception
            xMessageBox.Show("جستجوی رویدادها با خطا مواجه گردید" & vbCrLf & ex.Message, xMessageBox.Buttons.OKOnly, xMessageBox.Icons.Critical, "خطا")
        End Try
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

End Class
