<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TurboBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TurboBox))
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Send = New System.Windows.Forms.TabPage()
        Me.FontFormat = New System.Windows.Forms.Button()
        Me.FontColor = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.Open = New System.Windows.Forms.Button()
        Me.Sent = New System.Windows.Forms.Label()
        Me.Logout = New System.Windows.Forms.Button()
        Me.Body = New System.Windows.Forms.RichTextBox()
        Me.T00 = New System.Windows.Forms.TextBox()
        Me.Subject0 = New System.Windows.Forms.TextBox()
        Me.T0 = New System.Windows.Forms.Label()
        Me.Send0 = New System.Windows.Forms.Button()
        Me.Subject = New System.Windows.Forms.Label()
        Me.LoginPage = New System.Windows.Forms.TabPage()
        Me.Choose = New System.Windows.Forms.Label()
        Me.Domain = New System.Windows.Forms.ComboBox()
        Me.RememberMe = New System.Windows.Forms.CheckBox()
        Me.Login = New System.Windows.Forms.Button()
        Me.Password = New System.Windows.Forms.Label()
        Me.Username = New System.Windows.Forms.Label()
        Me.Password0 = New System.Windows.Forms.TextBox()
        Me.Username0 = New System.Windows.Forms.TextBox()
        Me.Controller = New System.Windows.Forms.TabControl()
        Me.ControlBar = New System.Windows.Forms.Panel()
        Me.Label = New System.Windows.Forms.Label()
        Me.Quit = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.FontDialog = New System.Windows.Forms.FontDialog()
        Me.Attachments = New System.Windows.Forms.Button()
        Me.OpenFileDialogA = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Openc = New System.Windows.Forms.ToolStripMenuItem()
        Me.Exitc = New System.Windows.Forms.ToolStripMenuItem()
        Me.Send.SuspendLayout()
        Me.LoginPage.SuspendLayout()
        Me.Controller.SuspendLayout()
        Me.ControlBar.SuspendLayout()
        Me.ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon
        '
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Turbo Box"
        Me.NotifyIcon.Visible = True
        '
        'Send
        '
        Me.Send.BackColor = System.Drawing.Color.Lavender
        Me.Send.Controls.Add(Me.Attachments)
        Me.Send.Controls.Add(Me.FontFormat)
        Me.Send.Controls.Add(Me.FontColor)
        Me.Send.Controls.Add(Me.Save)
        Me.Send.Controls.Add(Me.Open)
        Me.Send.Controls.Add(Me.Sent)
        Me.Send.Controls.Add(Me.Logout)
        Me.Send.Controls.Add(Me.Body)
        Me.Send.Controls.Add(Me.T00)
        Me.Send.Controls.Add(Me.Subject0)
        Me.Send.Controls.Add(Me.T0)
        Me.Send.Controls.Add(Me.Send0)
        Me.Send.Controls.Add(Me.Subject)
        Me.Send.Location = New System.Drawing.Point(4, 22)
        Me.Send.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Send.Name = "Send"
        Me.Send.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Send.Size = New System.Drawing.Size(424, 251)
        Me.Send.TabIndex = 1
        '
        'FontFormat
        '
        Me.FontFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FontFormat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FontFormat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FontFormat.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontFormat.Location = New System.Drawing.Point(251, 46)
        Me.FontFormat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.FontFormat.Name = "FontFormat"
        Me.FontFormat.Size = New System.Drawing.Size(77, 26)
        Me.FontFormat.TabIndex = 17
        Me.FontFormat.Text = "Font Format"
        Me.FontFormat.UseVisualStyleBackColor = True
        '
        'FontColor
        '
        Me.FontColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FontColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FontColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FontColor.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontColor.Location = New System.Drawing.Point(336, 46)
        Me.FontColor.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.FontColor.Name = "FontColor"
        Me.FontColor.Size = New System.Drawing.Size(77, 26)
        Me.FontColor.TabIndex = 16
        Me.FontColor.Text = "Font Color"
        Me.FontColor.UseVisualStyleBackColor = True
        '
        'Save
        '
        Me.Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save.BackgroundImage = Global.TurboBox.My.Resources.Resources.Save
        Me.Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Save.FlatAppearance.BorderSize = 0
        Me.Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Save.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save.Location = New System.Drawing.Point(94, 48)
        Me.Save.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(29, 26)
        Me.Save.TabIndex = 15
        Me.Save.UseVisualStyleBackColor = True
        '
        'Open
        '
        Me.Open.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Open.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Open.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Open.Location = New System.Drawing.Point(10, 48)
        Me.Open.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Open.Name = "Open"
        Me.Open.Size = New System.Drawing.Size(77, 26)
        Me.Open.TabIndex = 14
        Me.Open.Text = "Open"
        Me.Open.UseVisualStyleBackColor = True
        '
        'Sent
        '
        Me.Sent.AutoSize = True
        Me.Sent.Location = New System.Drawing.Point(217, 204)
        Me.Sent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sent.Name = "Sent"
        Me.Sent.Size = New System.Drawing.Size(0, 13)
        Me.Sent.TabIndex = 13
        '
        'Logout
        '
        Me.Logout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Logout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Logout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Logout.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logout.Location = New System.Drawing.Point(7, 208)
        Me.Logout.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Logout.Name = "Logout"
        Me.Logout.Size = New System.Drawing.Size(154, 35)
        Me.Logout.TabIndex = 12
        Me.Logout.Text = "Log Out"
        Me.Logout.UseVisualStyleBackColor = True
        '
        'Body
        '
        Me.Body.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Body.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Body.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Body.Location = New System.Drawing.Point(7, 78)
        Me.Body.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Body.Name = "Body"
        Me.Body.Size = New System.Drawing.Size(408, 122)
        Me.Body.TabIndex = 11
        Me.Body.Text = ""
        '
        'T00
        '
        Me.T00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T00.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T00.ForeColor = System.Drawing.Color.DodgerBlue
        Me.T00.Location = New System.Drawing.Point(71, 29)
        Me.T00.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T00.Name = "T00"
        Me.T00.Size = New System.Drawing.Size(342, 12)
        Me.T00.TabIndex = 9
        '
        'Subject0
        '
        Me.Subject0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subject0.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subject0.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Subject0.Location = New System.Drawing.Point(71, 10)
        Me.Subject0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Subject0.Name = "Subject0"
        Me.Subject0.Size = New System.Drawing.Size(342, 12)
        Me.Subject0.TabIndex = 0
        '
        'T0
        '
        Me.T0.AutoSize = True
        Me.T0.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.Location = New System.Drawing.Point(10, 29)
        Me.T0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(20, 12)
        Me.T0.TabIndex = 10
        Me.T0.Text = "To:"
        '
        'Send0
        '
        Me.Send0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Send0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Send0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Send0.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Send0.Location = New System.Drawing.Point(259, 208)
        Me.Send0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Send0.Name = "Send0"
        Me.Send0.Size = New System.Drawing.Size(154, 35)
        Me.Send0.TabIndex = 7
        Me.Send0.Text = "Send"
        Me.Send0.UseVisualStyleBackColor = True
        '
        'Subject
        '
        Me.Subject.AutoSize = True
        Me.Subject.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subject.Location = New System.Drawing.Point(10, 10)
        Me.Subject.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(45, 12)
        Me.Subject.TabIndex = 1
        Me.Subject.Text = "Subject:"
        '
        'LoginPage
        '
        Me.LoginPage.BackColor = System.Drawing.Color.Lavender
        Me.LoginPage.Controls.Add(Me.Choose)
        Me.LoginPage.Controls.Add(Me.Domain)
        Me.LoginPage.Controls.Add(Me.RememberMe)
        Me.LoginPage.Controls.Add(Me.Login)
        Me.LoginPage.Controls.Add(Me.Password)
        Me.LoginPage.Controls.Add(Me.Username)
        Me.LoginPage.Controls.Add(Me.Password0)
        Me.LoginPage.Controls.Add(Me.Username0)
        Me.LoginPage.Location = New System.Drawing.Point(4, 22)
        Me.LoginPage.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LoginPage.Name = "LoginPage"
        Me.LoginPage.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LoginPage.Size = New System.Drawing.Size(424, 251)
        Me.LoginPage.TabIndex = 0
        '
        'Choose
        '
        Me.Choose.AutoSize = True
        Me.Choose.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Choose.Location = New System.Drawing.Point(270, 64)
        Me.Choose.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Choose.Name = "Choose"
        Me.Choose.Size = New System.Drawing.Size(0, 22)
        Me.Choose.TabIndex = 9
        '
        'Domain
        '
        Me.Domain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Domain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Domain.Font = New System.Drawing.Font("Zrnic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Domain.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Domain.FormattingEnabled = True
        Me.Domain.Items.AddRange(New Object() {"@outlook.com", "@hotmail.com", "@gmail.com", "@yahoo.com"})
        Me.Domain.Location = New System.Drawing.Point(301, 5)
        Me.Domain.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Domain.Name = "Domain"
        Me.Domain.Size = New System.Drawing.Size(111, 23)
        Me.Domain.TabIndex = 8
        '
        'RememberMe
        '
        Me.RememberMe.AutoSize = True
        Me.RememberMe.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RememberMe.Location = New System.Drawing.Point(7, 67)
        Me.RememberMe.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RememberMe.Name = "RememberMe"
        Me.RememberMe.Size = New System.Drawing.Size(139, 26)
        Me.RememberMe.TabIndex = 7
        Me.RememberMe.Text = "Remember Me"
        Me.RememberMe.UseVisualStyleBackColor = True
        '
        'Login
        '
        Me.Login.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Login.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Login.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Login.Location = New System.Drawing.Point(259, 207)
        Me.Login.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Login.Name = "Login"
        Me.Login.Size = New System.Drawing.Size(154, 35)
        Me.Login.TabIndex = 6
        Me.Login.Text = "Log in"
        Me.Login.UseVisualStyleBackColor = True
        '
        'Password
        '
        Me.Password.AutoSize = True
        Me.Password.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Password.Location = New System.Drawing.Point(12, 37)
        Me.Password.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Password.Name = "Password"
        Me.Password.Size = New System.Drawing.Size(88, 22)
        Me.Password.TabIndex = 5
        Me.Password.Text = "Password"
        '
        'Username
        '
        Me.Username.AutoSize = True
        Me.Username.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Username.Location = New System.Drawing.Point(11, 7)
        Me.Username.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Username.Name = "Username"
        Me.Username.Size = New System.Drawing.Size(88, 22)
        Me.Username.TabIndex = 3
        Me.Username.Text = "Username"
        '
        'Password0
        '
        Me.Password0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Password0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Password0.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Password0.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Password0.Location = New System.Drawing.Point(124, 37)
        Me.Password0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Password0.Name = "Password0"
        Me.Password0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password0.Size = New System.Drawing.Size(289, 22)
        Me.Password0.TabIndex = 2
        '
        'Username0
        '
        Me.Username0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Username0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Username0.Font = New System.Drawing.Font("Zrnic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Username0.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Username0.Location = New System.Drawing.Point(124, 7)
        Me.Username0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Username0.Name = "Username0"
        Me.Username0.Size = New System.Drawing.Size(179, 22)
        Me.Username0.TabIndex = 0
        '
        'Controller
        '
        Me.Controller.Controls.Add(Me.LoginPage)
        Me.Controller.Controls.Add(Me.Send)
        Me.Controller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controller.Location = New System.Drawing.Point(0, 0)
        Me.Controller.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Controller.Name = "Controller"
        Me.Controller.SelectedIndex = 0
        Me.Controller.Size = New System.Drawing.Size(432, 277)
        Me.Controller.TabIndex = 0
        '
        'ControlBar
        '
        Me.ControlBar.BackColor = System.Drawing.Color.PowderBlue
        Me.ControlBar.Controls.Add(Me.Label)
        Me.ControlBar.Controls.Add(Me.Quit)
        Me.ControlBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.ControlBar.Location = New System.Drawing.Point(0, 0)
        Me.ControlBar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ControlBar.Name = "ControlBar"
        Me.ControlBar.Size = New System.Drawing.Size(432, 26)
        Me.ControlBar.TabIndex = 3
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.Font = New System.Drawing.Font("Zrnic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.Location = New System.Drawing.Point(8, 7)
        Me.Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(64, 13)
        Me.Label.TabIndex = 63
        Me.Label.Text = "Turbo Box"
        '
        'Quit
        '
        Me.Quit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Quit.BackColor = System.Drawing.Color.Transparent
        Me.Quit.BackgroundImage = Global.TurboBox.My.Resources.Resources._Exit
        Me.Quit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Quit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Quit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Quit.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.Quit.FlatAppearance.BorderSize = 0
        Me.Quit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Quit.Location = New System.Drawing.Point(404, 4)
        Me.Quit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(19, 17)
        Me.Quit.TabIndex = 61
        Me.Quit.UseVisualStyleBackColor = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Turbo Box Email Format|*.tbe"
        Me.OpenFileDialog.Title = "Open E-mail File"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.FileName = "email"
        Me.SaveFileDialog.Filter = "Turbo Box Email Format|*.tbe"
        Me.SaveFileDialog.Title = "Save E-mail File"
        '
        'ColorDialog
        '
        Me.ColorDialog.Color = System.Drawing.Color.DodgerBlue
        '
        'Attachments
        '
        Me.Attachments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Attachments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Attachments.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Attachments.Font = New System.Drawing.Font("Zrnic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attachments.Location = New System.Drawing.Point(166, 46)
        Me.Attachments.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Attachments.Name = "Attachments"
        Me.Attachments.Size = New System.Drawing.Size(80, 26)
        Me.Attachments.TabIndex = 18
        Me.Attachments.Text = "Add Attachment"
        Me.Attachments.UseVisualStyleBackColor = True
        '
        'OpenFileDialogA
        '
        Me.OpenFileDialogA.Filter = "Turbo Box Email Format|*.tbe"
        Me.OpenFileDialogA.Title = "Open E-mail File"
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.BackColor = System.Drawing.Color.Azure
        Me.ContextMenuStrip.Font = New System.Drawing.Font("Zrnic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Openc, Me.Exitc})
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(150, 48)
        '
        'Openc
        '
        Me.Openc.Name = "Openc"
        Me.Openc.Size = New System.Drawing.Size(149, 22)
        Me.Openc.Text = "Open Turbo Box"
        '
        'Exitc
        '
        Me.Exitc.Name = "Exitc"
        Me.Exitc.Size = New System.Drawing.Size(149, 22)
        Me.Exitc.Text = "Exit"
        '
        'TurboBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(432, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.ControlBar)
        Me.Controls.Add(Me.Controller)
        Me.ForeColor = System.Drawing.Color.DodgerBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TurboBox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Turbo Box"
        Me.Send.ResumeLayout(False)
        Me.Send.PerformLayout()
        Me.LoginPage.ResumeLayout(False)
        Me.LoginPage.PerformLayout()
        Me.Controller.ResumeLayout(False)
        Me.ControlBar.ResumeLayout(False)
        Me.ControlBar.PerformLayout()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents Send As System.Windows.Forms.TabPage
    Friend WithEvents Logout As System.Windows.Forms.Button
    Friend WithEvents Body As System.Windows.Forms.RichTextBox
    Friend WithEvents T00 As System.Windows.Forms.TextBox
    Friend WithEvents Subject0 As System.Windows.Forms.TextBox
    Friend WithEvents T0 As System.Windows.Forms.Label
    Friend WithEvents Send0 As System.Windows.Forms.Button
    Friend WithEvents Subject As System.Windows.Forms.Label
    Friend WithEvents LoginPage As System.Windows.Forms.TabPage
    Friend WithEvents RememberMe As System.Windows.Forms.CheckBox
    Friend WithEvents Login As System.Windows.Forms.Button
    Friend WithEvents Password As System.Windows.Forms.Label
    Friend WithEvents Username As System.Windows.Forms.Label
    Friend WithEvents Controller As System.Windows.Forms.TabControl
    Friend WithEvents Sent As System.Windows.Forms.Label
    Friend WithEvents ControlBar As System.Windows.Forms.Panel
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents Quit As System.Windows.Forms.Button
    Friend WithEvents Password0 As System.Windows.Forms.TextBox
    Friend WithEvents Username0 As System.Windows.Forms.TextBox
    Friend WithEvents Domain As System.Windows.Forms.ComboBox
    Friend WithEvents Choose As System.Windows.Forms.Label
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents Open As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FontFormat As System.Windows.Forms.Button
    Friend WithEvents FontColor As System.Windows.Forms.Button
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents Attachments As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialogA As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Openc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Exitc As System.Windows.Forms.ToolStripMenuItem
End Class
