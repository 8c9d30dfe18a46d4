''' <summary>
''' Checks every button set of xMessageBox: which buttons it shows, that the title and an icon image
''' are set, and that Show returns the result of the clicked button.
''' </summary>
Public Class MessageBoxTests
    <Fact>
    Public Sub EachButtonSetShowsJustItsButtonsAndReturnsTheClickedOne()
        ' Each tuple holds the button set, the names of the visible buttons in sorted order, the
        ' button to click and the result Show should return.
        For Each c In {(xMessageBox.Buttons.OKOnly, "btn_ok", "btn_ok", MsgBoxResult.Ok),
                       (xMessageBox.Buttons.OKCancel, "btn_cancel btn_ok", "btn_cancel", MsgBoxResult.Cancel),
                       (xMessageBox.Buttons.AbortRetryIgnore, "btn_abort btn_ignore btn_retry", "btn_abort", MsgBoxResult.Abort),
                       (xMessageBox.Buttons.YesNoCancel, "btn_cancel btn_no btn_yes", "btn_yes", MsgBoxResult.Yes),
                       (xMessageBox.Buttons.YesNo, "btn_no btn_yes", "btn_no", MsgBoxResult.No),
                       (xMessageBox.Buttons.RetryCancel, "btn_cancel btn_retry", "btn_retry", MsgBoxResult.Retry)}
            Dim shown As String = Nothing, title As String = Nothing, image As Image = Nothing
            WhenShown("frm_MessageBox", Sub(f)
                                            shown = String.Join(" ", VisibleButtons(f))
                                            title = f.Text
                                            image = Control(Of PictureBox)(f, "pic_icon").Image
                                            Control(Of Button)(f, c.Item3).PerformClick()
                                        End Sub)
            ' The handler is registered first because Show blocks until a button closes the box.
            Assert.Equal(c.Item4, xMessageBox.Show("پیام", c.Item1, xMessageBox.Icons.Warning, "عنوان"))
            Assert.Equal(c.Item2, shown)
            Assert.Equal("عنوان", title)
            Assert.NotNull(image)
        Next
    End Sub
End Class
