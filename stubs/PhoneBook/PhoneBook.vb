' A plain stand-in for the separate phone book program that the Calendar's tray menu starts.
' The phone book itself is not part of this project and is not rebuilt: this window only says
' that it is the stand-in and which arguments it got.
Module PhoneBook
    Sub Main(ByVal args As String())
        Dim f As New Form With {.Text = "دفترچه تلفن", _
                                .RightToLeft = RightToLeft.Yes, _
                                .StartPosition = FormStartPosition.CenterScreen, _
                                .Font = New Font("Tahoma", 8.25!)}
        f.Controls.Add(New Label With {.Dock = DockStyle.Fill, _
                                       .TextAlign = ContentAlignment.MiddleCenter, _
                                       .Text = "جانشین دفترچه تلفن" & vbCrLf & "آرگومان ها: " & String.Join(" ", args)})
        Application.Run(f)
    End Sub
End Module
