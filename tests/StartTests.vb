<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    ' Starts the form the way My.Application does: OnCreateMainForm names it, Show raises Load.
    Private Class App
        Inherits Global.TurboBox.My.MyApplication
        Function Start() As Form
            OnCreateMainForm()
            MainForm.Show()
            Return MainForm
        End Function
    End Class

    <Fact>
    Sub OpensTopMostInTheBottomRightCorner()
        Dim form = New App().Start()
        Dim area = Screen.PrimaryScreen.WorkingArea
        Assert.IsType(Of Global.TurboBox.TurboBox)(form)
        Assert.Equal(New Point(area.Width - form.Width, area.Height - form.Height), form.Location)
        Assert.True(form.TopMost)
        form.Dispose()
    End Sub
End Class
