Imports System.IO

Public Class SendTests
    ''' <summary>
    ''' Each received message lands in this directory as one file, and the tests find new mail by
    ''' comparing listings taken before and after a send.
    ''' </summary>
    Private ReadOnly Mailbox As String = Environment.GetEnvironmentVariable("MAILBOX")

    Private Function Received(before As String()) As String
        Dim added = Directory.GetFiles(Mailbox).Except(before).ToArray()
        ' Exactly one new file is required, so a send that produced no mail, or two messages,
        ' fails here.
        Assert.Single(added)
        Return File.ReadAllText(added(0))
    End Function

    <Fact>
    Sub SendsToTheProvidersServer()
        For Each provider In {0, 1, 2, 3}
            Dim before = Directory.GetFiles(Mailbox)
            Dim form = LogIn("tester", "secret", provider)
            form.T00.Text = "friend@example.org"
            form.Subject0.Text = "Greetings"
            form.Body.Text = "Hello from the editor"
            form.Body.Select(0, 5)
            form.Body.SelectionFont = New Font(form.Body.Font, FontStyle.Bold)
            form.Send0.PerformClick()
            Dim mail = Received(before)
            ' The sender is the user name followed directly by the provider's item text from the
            ' domain list.
            Assert.Matches("(?m)^From: tester" & form.Domain.Items(provider) & "\r?$", mail)
            Assert.Matches("(?m)^To: friend@example.org\r?$", mail)
            Assert.Matches("(?m)^Subject: Greetings\r?$", mail)
            Assert.Matches("(?m)^Content-Type: text/html", mail)
            ' The bold first word may come out as b or strong, and the backreference makes its
            ' closing tag match; the signature paragraph must follow the body.
            Assert.Matches("<p[^>]*><(b|strong)>Hello</\1> from the editor</p><p[^>]*> Sent By Zen Turbo Box</p>", mail)
            Assert.Equal("Sent", form.Sent.Text)
            Assert.Equal("Hello from the editor", form.Body.Text)
        Next
        ' A wrong password: nothing goes out, and the form says so.
        Dim refused = LogIn("tester", "wrong", 2)
        refused.T00.Text = "friend@example.org"
        refused.Send0.PerformClick()
        Assert.Equal("Not Sent", refused.Sent.Text)
        ' After a refused send the cursor must be back to the arrow.
        Assert.Equal(Cursors.Arrow, refused.Cursor)
    End Sub

    <Fact>
    Sub CarriesThePickedAttachment()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "notes.tbe")
        File.WriteAllText(path, "attached words")
        Dim before = Directory.GetFiles(Mailbox)
        Dim form = LogIn("tester", "secret", 0)
        form.T00.Text = "friend@example.org"
        Answer(TypeFileName(path))
        form.Attachments.PerformClick()
        form.Send0.PerformClick()
        Dim mail = Received(before)
        ' The header is matched case-insensitively and line by line, because the casing of MIME
        ' header names may vary.
        Assert.Matches("(?im)^content-disposition: attachment; filename=notes.tbe\r?$", mail)
        Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("attached words")), mail)
        ' It goes once; a file picked and then left by logging out goes with no later message.
        For Each logOut In {False, True}
            If logOut Then
                Answer(TypeFileName(path))
                form.Attachments.PerformClick()
                form.Logout.PerformClick()
                LogIn(form, "tester", "secret", 0, False).T00.Text = "friend@example.org"
            End If
            before = Directory.GetFiles(Mailbox)
            form.Send0.PerformClick()
            Assert.DoesNotMatch("(?i)content-disposition: attachment", Received(before))
        Next
    End Sub

    <Fact>
    Sub HtmlHoldsTheFormattedText()
        ' Builds the RTF in a standalone RichTextBox, so Html is checked apart from the form.
        Dim box As New RichTextBox With {.Text = "plain bold"}
        box.Select(6, 4)
        box.SelectionFont = New Font(box.Font, FontStyle.Bold)
        Dim h As New Global.TurboBox.Html()
        h.rtf = box.Rtf
        Assert.Matches("plain <(b|strong)[^>]*>bold</", h.html)
    End Sub
End Class
