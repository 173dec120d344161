' A tray-resident mail composer. On load it slides into the bottom-right corner of the screen and
' restores remembered credentials. Login_Click keeps the user name, password and chosen provider
' in fields and moves to the compose tab. Send0_Click turns the rich text editor's RTF into HTML,
' attaches the collected files and sends through the SMTP host that Domain1 selects. Se links the
' two halves: it is the provider number saved to My.Settings.c4 and mapped back to the Domain list
' on the next start. Hiding the form leaves the notify icon, whose clicks and menu bring it back.
Imports System.Net.Mail
Imports System.Collections.Specialized
Imports System.Security.Cryptography
Imports System.Text

Public Class TurboBox
    ''' <summary>
    ''' Full paths added by Attachments_Click; the list is cleared on log out and after a send that
    ''' does not throw.
    ''' </summary>
    Private AttachmentsPaths As New StringCollection
    Dim Username1 As String
    Dim Password1 As String
    Dim Domain1 As String
    ''' <summary>
    ''' Provider number from 1 to 4, one more than Domain.SelectedIndex when Login_Click sets it; it
    ''' stays 0 until a log in or a remembered value sets it.
    ''' </summary>
    Dim Se As Integer
    Dim Style As String = "Regular"
    Dim FontSize0 As Single = 8
    Dim Font0 As String = "Microsoft Sans Serif"
    Private Sub TurboBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' X starts at the right edge of the working area so the form begins off screen, and Y puts
        ' the form's bottom on the working area's bottom.
        Dim X1 As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim Y1 As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        ' Moves the form left one pixel per step until its right edge meets the working area's;
        ' with a width of 1920 and a form 400 wide, X runs from 1920 to 1520 in 400 moves.
        While X1 <> Screen.PrimaryScreen.WorkingArea.Width - Me.Width

            X1 = X1 - 1
            Me.Location = New Point(X1, Y1)
        End While
        TopMost = True
        ' c is 1 only when the last log in had Remember Me ticked; c1, c3 and c4 then hold the
        ' user name, the protected password and the provider number.
        If My.Settings.c = 1 Then
            Username0.Text = My.Settings.c1
            Password0.Text = UnprotectPassword(My.Settings.c3)
            Se = My.Settings.c4
            ' Maps the saved number back to a list index, 1 to 0 through 4 to 3; any other value
            ' leaves the selection as it is.
            If Se = 1 Then
                Domain.SelectedIndex = 0
            ElseIf Se = 2 Then
                Domain.SelectedIndex = 1
            ElseIf Se = 3 Then
                Domain.SelectedIndex = 2
            ElseIf Se = 4 Then
                Domain.SelectedIndex = 3
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts with Windows DPAPI in the current user scope and Base64 encodes the result to fit a
    ''' string setting, so only the same Windows user can read it back; a null or empty value passes
    ''' through unchanged.
    ''' </summary>
    Private Shared Function ProtectPassword(value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        Dim data As Byte() = ProtectedData.Protect(Encoding.UTF8.GetBytes(value), Nothing, DataProtectionScope.CurrentUser)
        Return Convert.ToBase64String(data)
    End Function

    Private Shared Function UnprotectPassword(stored As String) As String
        If String.IsNullOrEmpty(stored) Then Return stored
        ' A value that is not Base64, or that this user cannot decrypt, is returned unchanged
        ' rather than failing the load.
        Try
            Dim data As Byte() = ProtectedData.Unprotect(Convert.FromBase64String(stored), Nothing, DataProtectionScope.CurrentUser)
            Return Encoding.UTF8.GetString(data)
        Catch ex As FormatException
            Return stored
        Catch ex As CryptographicException
            Return stored
        End Try
    End Function

    Private Sub NotifyIcon_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        Me.Show()

    End Sub

    ''' <summary>
    ''' Also bound to the double click and empty, so it adds nothing to NotifyIcon_MouseDoubleClick.
    ''' </summary>
    Private Sub NotifyIcon_MouseClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon.MouseDoubleClick

    End Sub

    Private Sub T0_Click(sender As Object, e As EventArgs) Handles T0.Click

    End Sub


    Private Sub Login_Click(sender As Object, e As EventArgs) Handles Login.Click
        ' InStr gives the 1-based position of a space or 0, so the Or of the two is nonzero, and
        ' the test true, whenever either field holds a space; empty fields pass.
        If InStr(Username0.Text, " ") Or InStr(Password0.Text, " ") Then
            Choose.Text = "Type Credentials"
        Else
            Username1 = Username0.Text
            Password1 = Password0.Text
            ' Each index sets the suffix that Send0_Click uses to build the sender address and
            ' pick the SMTP host, then opens the compose tab.
            Select Case Domain.SelectedIndex
                Case 0
                    Domain1 = "@outlook.com"
                    Controller.SelectTab(1)
                    Choose.Text = ""
                    Se = 1
                Case 1
                    Domain1 = "@hotmail.com"
                    Controller.SelectTab(1)
                    Choose.Text = ""
                    Se = 2
                Case 2
                    Domain1 = "@gmail.com"
                    Controller.SelectTab(1)
                    Choose.Text = ""
                    Se = 3
                Case 3
                    Domain1 = "@yahoo.com"
                    Controller.SelectTab(1)
                    Choose.Text = ""
                    Se = 4
                Case Else
                    Choose.Text = "Choose Email"
            End Select
            ' The save runs whether or not a provider was chosen; setting c to 0 only stops the
            ' next load from restoring, and the old c1 to c4 values stay stored.
            If RememberMe.Checked = True Then
                My.Settings.c = 1
                My.Settings.c1 = Username1
                My.Settings.c3 = ProtectPassword(Password1)
                My.Settings.c4 = Se
            Else
                My.Settings.c = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns to the log in tab and empties the compose fields and pending attachments; Username1,
    ''' Password1 and Domain1 keep their values until the next log in.
    ''' </summary>
    Private Sub Logout_Click(sender As Object, e As EventArgs) Handles Logout.Click
        Controller.SelectTab(0)
        Sent.Text = ""
        Subject0.Clear()
        T00.Clear()
        Body.Clear()
        AttachmentsPaths.Clear()
    End Sub

    Private Sub Send0_Click(sender As Object, e As EventArgs) Handles Send0.Click
        Me.Cursor = Cursors.WaitCursor
        ' The footer is appended to the editor only while its RTF is read and then taken out again,
        ' so the formatting is kept and the footer goes once with each message.
        Dim TextEnd As Integer = Body.TextLength
        Body.AppendText(vbNewLine & " Sent By Zen Turbo Box")
        Dim h As Html = New Html()
        ' The Html type does the conversion: rtf is set from the editor and html is read back as
        ' the message body.
        h.rtf = Body.Rtf()
        Body.Select(TextEnd, Body.TextLength - TextEnd)
        Body.SelectedText = ""
        Dim mail As New System.Net.Mail.MailMessage()
        Try
            mail.Subject = Subject0.Text
            ' MailAddressCollection.Add takes one address or a comma separated list, so several
            ' recipients can be typed in one box.
            mail.To.Add(T00.Text)
            mail.From = New MailAddress(Username1 & Domain1)
            mail.IsBodyHtml = True
            mail.Body = h.html
            ' Files picked since log in or since the last message that went out go with this one.
            For Each FilePath As String In AttachmentsPaths
                mail.Attachments.Add(New System.Net.Mail.Attachment(FilePath))
            Next
            ' All four providers use port 587 with EnableSsl, which upgrades the connection with
            ' STARTTLS, and outlook and hotmail share one host. If Domain1 matches none, nothing
            ' is sent and Sent is left as it was.
            If Domain1 = "@outlook.com" Then

                Dim SmtpServer As New SmtpClient("smtp.live.com")
                SmtpServer.EnableSsl = True
                SmtpServer.Credentials = New System.Net.NetworkCredential(Username1, Password1)
                SmtpServer.Port = 587
                SmtpServer.Send(mail)
                Sent.Text = "Sent"

            ElseIf Domain1 = "@hotmail.com" Then
                Dim SmtpServer As New SmtpClient("smtp.live.com")
                SmtpServer.EnableSsl = True
                SmtpServer.Credentials = New System.Net.NetworkCredential(Username1, Password1)
                SmtpServer.Port = 587
                SmtpServer.Send(mail)
                Sent.Text = "Sent"

            ElseIf Domain1 = "@gmail.com" Then


                Dim SmtpServer As New SmtpClient("smtp.gmail.com")
                SmtpServer.EnableSsl = True
                SmtpServer.Credentials = New System.Net.NetworkCredential(Username1, Password1)
                SmtpServer.Port = 587
                SmtpServer.Send(mail)
                Sent.Text = "Sent"

            ElseIf Domain1 = "@yahoo.com" Then


                Dim SmtpServer As New SmtpClient("smtp.mail.yahoo.com")
                SmtpServer.EnableSsl = True
                SmtpServer.Credentials = New System.Net.NetworkCredential(Username1, Password1)
                SmtpServer.Port = 587
                SmtpServer.Send(mail)
                Sent.Text = "Sent"
            End If
            ' Reached only when no exception was thrown, so a failed send keeps the attachments
            ' for another try.
            AttachmentsPaths.Clear()
        Catch ex As Exception
            ' A wrong password, an unreachable server or a bad address ends here.
            Sent.Text = "Not Sent"
        End Try
        ' Disposing the message also releases the attachment files it opened.
        mail.Dispose()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Email0_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub Email_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub LoginPage_Click(sender As Object, e As EventArgs) Handles LoginPage.Click

    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the application keeps running with the notify icon as the way
    ''' back.
    ''' </summary>
    Private Sub Quit_Click(sender As Object, e As EventArgs) Handles Quit.Click
        Me.Hide()

    End Sub

    Private Sub Italic_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Bold_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Narrow_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub FontSize_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Font_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Open_Click(sender As Object, e As EventArgs) Handles Open.Click
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            ' LoadFile expects RTF, matching what Save writes; a file that is not RTF opens as plain text.
            Try
                Body.LoadFile(OpenFileDialog.FileName)
            Catch ex As ArgumentException
                Body.LoadFile(OpenFileDialog.FileName, RichTextBoxStreamType.PlainText)
            End Try
        End If
    End Sub


    Private Sub Save_Click(sender As Object, e As EventArgs) Handles Save.Click
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            ' Written as RTF so Open_Click loads it back with its formatting.
            Body.SaveFile(SaveFileDialog.FileName, RichTextBoxStreamType.RichText)
        End If
    End Sub

    Private Sub FontFormat_Click(sender As Object, e As EventArgs) Handles FontFormat.Click
        ' Any result other than Cancel applies the font to the selection, or to the text typed
        ' next when nothing is selected.
        If FontDialog.ShowDialog() <> DialogResult.Cancel Then
            Body.SelectionFont = FontDialog.Font
        End If
    End Sub

    Private Sub FontColor_Click(sender As Object, e As EventArgs) Handles FontColor.Click
        If ColorDialog.ShowDialog() <> DialogResult.Cancel Then
            Body.SelectionColor = ColorDialog.Color
        End If
    End Sub

    Private Sub Attachments_Click(sender As Object, e As EventArgs) Handles Attachments.Click
        If OpenFileDialogA.ShowDialog() = DialogResult.OK Then
            ' Only the path is kept. The file is opened when Send0_Click builds the attachment, so
            ' a file moved in between makes that send fail.
            AttachmentsPaths.Add(OpenFileDialogA.FileName())
        End If


    End Sub


    Private Sub NotifyIcon_MouseClick_1(sender As Object, e As MouseEventArgs) Handles NotifyIcon.MouseClick
        ' A right click shows the context menu at the pointer and a left click restores the form;
        ' other buttons do nothing.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ContextMenuStrip.Show(System.Windows.Forms.Cursor.Position)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Context menu entry that brings the hidden form back.
    ''' </summary>
    Private Sub Openc_Click(sender As Object, e As EventArgs) Handles Openc.Click
        Me.Show()
    End Sub

    Private Sub Exitc_Click(sender As Object, e As EventArgs) Handles Exitc.Click
        ' Closing the main form ends My.Application, which saves My.Settings. The tray icon goes first:
        ' Mono leaves it out of the form's components, and removing it at finalization fails.
        NotifyIcon.Visible = False
        Me.Close()
    End Sub
End Class
