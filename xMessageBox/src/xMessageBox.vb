''' <summary>
''' Builds the dialog form from its arguments, shows it modally and disposes it once closed; the
''' initializer sets every property before ShowDialog triggers Load.
''' </summary>
Public Class xMessageBox
    Enum Buttons
        OKOnly
        OKCancel
        AbortRetryIgnore
        YesNoCancel
        YesNo
        RetryCancel
    End Enum

    Enum Icons
        Information
        Question
        Warning
        Critical
        Trusted

    End Enum

    Public Shared Function Show(ByVal prompt As String, Optional ByVal buttons As xMessageBox.Buttons = xMessageBox.Buttons.OKOnly, Optional ByVal icon As xMessageBox.Icons = xMessageBox.Icons.Information, Optional ByVal title As String = Nothing) As MsgBoxResult
        Using new_message_box As New frm_MessageBox With {.Prompt = prompt, .Buttons = buttons, .Title = title, .BoxIcon = icon}

            ' The DialogResult becomes a MsgBoxResult, whose members share its numeric values.
            Return new_message_box.ShowDialog()
        End Using

    End Function

End Class
