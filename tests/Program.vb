<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Joins the form as the program does, and answers its modal dialogs as a user would.
Module Program
    Private Class App
        Inherits Global.TurboBox.My.MyApplication
        Function Start() As Global.TurboBox.TurboBox
            OnCreateMainForm()
            MainForm.Show()
            Return MainForm
        End Function
    End Class

    ' The TurboBox form that My.Application creates at start, shown so that Load runs. The form of an
    ' earlier test is disposed first, so each start makes a new one.
    Function Start() As Global.TurboBox.TurboBox
        Global.TurboBox.My.MyProject.Forms.TurboBox = Nothing
        Return New App().Start()
    End Function

    Function LogIn(user As String, password As String, provider As Integer, Optional remember As Boolean = False) As Global.TurboBox.TurboBox
        Return LogIn(Start(), user, password, provider, remember)
    End Function

    Function LogIn(form As Global.TurboBox.TurboBox, user As String, password As String, provider As Integer, remember As Boolean) As Global.TurboBox.TurboBox
        form.Username0.Text = user
        form.Password0.Text = password
        form.Domain.SelectedIndex = provider
        form.RememberMe.Checked = remember
        form.Login.PerformClick()
        Return form
    End Function

    ' Raises an event through the control's own protected or private On... method.
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(target, {e})
    End Sub

    ' A click on the tray icon, raised by the NotifyIcon as the notification area does.
    Sub ClickTray(form As Global.TurboBox.TurboBox, button As MouseButtons, Optional method As String = "OnMouseClick")
        Raise(form.NotifyIcon, method, New MouseEventArgs(button, 1, 0, 0, 0))
    End Sub

    ' Runs answer on the next modal dialog that opens (Mono's dialogs are managed forms).
    Sub Answer(answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms
                                       If dialog.Modal Then
                                           timer.Dispose()
                                           answer(dialog)
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Sub Press(dialog As Form, button As String)
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Sub

    ' A file dialog's answer: type path into the file name box and accept.
    Function TypeFileName(path As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   dialog.AcceptButton.PerformClick()
               End Sub
    End Function
End Module
