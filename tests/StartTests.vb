''' <summary>
''' Checks that a new start places the window top-most at the working area's bottom-right and shows
''' a tray icon with an image.
''' </summary>
Public Class StartTests
    <Fact>
    Sub OpensTopMostInTheBottomRightCornerWithTheTrayIcon()
        Dim form = Start()
        Dim area = Screen.PrimaryScreen.WorkingArea
        Assert.Equal(New Point(area.Width - form.Width, area.Height - form.Height), form.Location)
        Assert.True(form.TopMost)
        Assert.True(form.NotifyIcon.Visible)
        Assert.NotNull(form.NotifyIcon.Icon)
    End Sub
End Class
