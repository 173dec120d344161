Public Class StartTests
    <Fact>
    Sub OpensTopMostInTheBottomRightCorner()
        Dim form = Start()
        Dim area = Screen.PrimaryScreen.WorkingArea
        Assert.Equal(New Point(area.Width - form.Width, area.Height - form.Height), form.Location)
        Assert.True(form.TopMost)
    End Sub
End Class
