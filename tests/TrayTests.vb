''' <summary>
''' Checks the tray behaviour: Quit and Open hide and show the window, icon clicks restore it or
''' open its menu, and Exit ends the running program. Icon clicks are raised through the icon's own
''' handlers via ClickTray.
''' </summary>
Public Class TrayTests
    <Fact>
    Sub QuitHidesAndTheTrayIconBringsItBack()
        Dim form = Start()
        form.Quit.PerformClick()
        Assert.False(form.Visible)
        ClickTray(form, MouseButtons.Left)
        Assert.True(form.Visible)
        form.Hide()
        ClickTray(form, MouseButtons.Left, "OnMouseDoubleClick")
        Assert.True(form.Visible)
        ClickTray(form, MouseButtons.Right)
        Assert.True(form.ContextMenuStrip.Visible)
        ' Closes the menu so it does not stay open into the next test.
        form.ContextMenuStrip.Close()
    End Sub

    <Fact>
    Sub OpenShowsTheHiddenWindow()
        Dim form = Start()
        form.Quit.PerformClick()
        form.Openc.PerformClick()
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Sub ExitEndsTheProgramAndSavesTheRememberedLogin()
        Dim app = Global.TurboBox.My.MyProject.Application
        ' The ticks make the user name new on each run, so finding it after Reload shows that this
        ' run saved it.
        Dim user = "tester" & Date.Now.Ticks
        Dim form As Global.TurboBox.TurboBox = Nothing, closed = False
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   form = LogIn(Global.TurboBox.My.MyProject.Forms.TurboBox, user, "secret", 2, True)
                                   form.Exitc.PerformClick()
                                   closed = form.IsDisposed
                                   If Not closed Then form.Dispose()
                               End Sub
        Global.TurboBox.My.MyProject.Forms.TurboBox = Nothing
        timer.Start()
        ' Run blocks until the program ends, and the timer tick, raised inside its message loop,
        ' drives the form that Run created.
        app.Run({})
        Assert.False(form.NotifyIcon.Visible)
        Assert.True(closed)
        Global.TurboBox.My.MySettings.Default.Reload()
        Assert.Equal(user, Global.TurboBox.My.MySettings.Default.c1)
        Global.TurboBox.My.MySettings.Default.c = 0
    End Sub
End Class
