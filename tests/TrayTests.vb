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
    Sub ExitClosesTheForm()
        Dim form = Start()
        form.Exitc.PerformClick()
        Assert.False(form.NotifyIcon.Visible)
        Assert.True(form.IsDisposed)
    End Sub
End Class
