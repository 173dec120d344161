''' <summary>
''' Drives the login page through the shared LogIn and Start helpers and checks what a login leaves
''' behind: which inputs are refused, what the remember box writes to the application settings and
''' restores at the next start, how stored values load, and what logging out clears. The settings
''' object is shared by every test, so the tests that set c leave it at 0 again, the value after
''' which a new start shows an empty user name.
''' </summary>
Public Class LoginTests
    Private ReadOnly Settings As Global.TurboBox.My.MySettings = Global.TurboBox.My.MySettings.Default

    <Fact>
    Sub RejectsSpacesAndAMissingProviderElseOpensTheSendPage()
        For Each form In {LogIn("tes ter", "secret", 2), LogIn("tester", "sec ret", 2)}
            Assert.Equal("Type Credentials", form.Choose.Text)
            Assert.Equal(0, form.Controller.SelectedIndex)
        Next
        Dim unchosen = LogIn("tester", "secret", -1)
        Assert.Equal("Choose Email", unchosen.Choose.Text)
        Assert.Equal(0, unchosen.Controller.SelectedIndex)
        Assert.Equal(1, LogIn("tester", "secret", 3).Controller.SelectedIndex)
    End Sub

    <Fact>
    Sub RememberMeStoresTheLoginForTheNextStart()
        LogIn("tester", "secret", 1, remember:=True)
        Assert.Equal(1, Settings.c)
        Assert.Equal("tester", Settings.c1)
        Assert.Equal(2, Settings.c4)
        ' The stored password must differ from the typed one, yet the next start shows it typed
        ' again, so it is changed on save and turned back on load.
        Assert.NotEqual("secret", Settings.c3)
        Dim again = Start()
        Assert.Equal("tester", again.Username0.Text)
        Assert.Equal("secret", again.Password0.Text)
        Assert.Equal(1, again.Domain.SelectedIndex)
        LogIn("tester", "secret", 1)
        Assert.Equal(0, Settings.c)
        Assert.Equal("", Start().Username0.Text)
    End Sub

    <Fact>
    Sub UnprotectedPasswordsLoadUnchangedAndAnUnknownProviderStaysUnselected()
        Settings.c = 1
        Settings.c4 = 5
        For Each stored In {"plain words", "c2VjcmV0"}
            Settings.c3 = stored
            Dim form = Start()
            Assert.Equal(stored, form.Password0.Text)
            Assert.Equal(-1, form.Domain.SelectedIndex)
        Next
        Settings.c = 0
    End Sub

    <Fact>
    Sub LogOutClearsTheMessage()
        Dim form = LogIn("tester", "secret", 2)
        form.Subject0.Text = "Greetings"
        form.T00.Text = "friend@example.org"
        form.Body.Text = "Hello"
        form.Sent.Text = "Sent"
        form.Logout.PerformClick()
        Assert.Equal(0, form.Controller.SelectedIndex)
        Assert.Equal("", form.Subject0.Text & form.T00.Text & form.Body.Text & form.Sent.Text)
    End Sub
End Class
