<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Helpers
    ''' <summary>
    ''' A fresh copy of the shipped data file, made DATA_PATH, as the first run writes it.
    ''' </summary>
    Friend Function NewDataFile() As Calendar88
        DATA_PATH = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(DATA_PATH, My.Resources.original_data)
        Return Calendar88.Load(DATA_PATH)
    End Function

    ''' <summary>
    ''' Runs act on the first visible form of that name, from a timer that ticks while this
    ''' thread waits in a modal dialog.
    ''' </summary>
    Friend Sub WhenShown(name As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Name = name AndAlso f.Visible Then
                                       t.Stop()
                                       act(f)
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' The splash as the program starts it: shown, so that its Load runs. It is never closed,
    ''' since its FormClosing ends the process.
    ''' </summary>
    Friend Function StartSplash() As frmSplash
        Dim splash As New frmSplash()
        splash.Show()
        Return splash
    End Function

    Friend Sub ClickMenu(splash As frmSplash, text As String)
        splash.__context_menu.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = text).PerformClick()
    End Sub

    ''' <summary>
    ''' The main window as the tray opens it the first time.
    ''' </summary>
    Friend Function OpenMain() As frmMain
        MAIN_FORM = Nothing
        ClickMenu(StartSplash(), "نمایش تقویم")
        Return MAIN_FORM
    End Function

    Friend Function VisibleButtons(f As Form) As String()
        Return f.Controls.OfType(Of Button)().Where(Function(b) b.Visible).Select(Function(b) b.Name).OrderBy(Function(n) n).ToArray()
    End Function

    Friend Function Control(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function
End Module
