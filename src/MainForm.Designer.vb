<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim usernameLabel As System.Windows.Forms.Label
        Dim passwordLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ResponseDataTabControl = New System.Windows.Forms.TabControl()
        Me.PostInputTabPage = New System.Windows.Forms.TabPage()
        Me.cmdTweet = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtStop = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtInterval = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.DisplayWebPageCheckBox = New System.Windows.Forms.CheckBox()
        Me.RememberMeCheckBox = New System.Windows.Forms.CheckBox()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TweetMessageRichText1 = New System.Windows.Forms.RichTextBox()
        Me.TweetButton = New System.Windows.Forms.Button()
        Me.LogoutButton = New System.Windows.Forms.Button()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.AuthenticityTokenTextBox = New System.Windows.Forms.TextBox()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.GetFormValuesButton = New System.Windows.Forms.Button()
        Me.LoginHrefTextBox = New System.Windows.Forms.TextBox()
        Me.TwitterForumUrlTextBox = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.SourceViewTabPage = New System.Windows.Forms.TabPage()
        Me.PageSourceRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.WebPageTabPage = New System.Windows.Forms.TabPage()
        Me.WebPageBrowser = New System.Windows.Forms.WebBrowser()
        Me.DisplayReturnedPageSourceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Label2 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        usernameLabel = New System.Windows.Forms.Label()
        passwordLabel = New System.Windows.Forms.Label()
        Me.ResponseDataTabControl.SuspendLayout()
        Me.PostInputTabPage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Status.SuspendLayout()
        Me.SourceViewTabPage.SuspendLayout()
        Me.WebPageTabPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(531, 37)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(60, 13)
        Label2.TabIndex = 2
        Label2.Text = "Login HREF:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(512, 10)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(60, 13)
        Label1.TabIndex = 1
        Label1.Text = "Forum URL:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(500, 118)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(96, 13)
        Label3.TabIndex = 0
        Label3.Text = "Authenticity Token:"
        '
        'usernameLabel
        '
        usernameLabel.AutoSize = True
        usernameLabel.Location = New System.Drawing.Point(4, 39)
        usernameLabel.Name = "usernameLabel"
        usernameLabel.Size = New System.Drawing.Size(59, 13)
        usernameLabel.TabIndex = 80
        usernameLabel.Text = "Username:"
        usernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'passwordLabel
        '
        passwordLabel.AutoSize = True
        passwordLabel.Location = New System.Drawing.Point(4, 63)
        passwordLabel.Name = "passwordLabel"
        passwordLabel.Size = New System.Drawing.Size(56, 13)
        passwordLabel.TabIndex = 81
        passwordLabel.Text = "Password:"
        passwordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ResponseDataTabControl
        '
        Me.ResponseDataTabControl.Controls.Add(Me.PostInputTabPage)
        Me.ResponseDataTabControl.Controls.Add(Me.SourceViewTabPage)
        Me.ResponseDataTabControl.Controls.Add(Me.WebPageTabPage)
        Me.ResponseDataTabControl.Location = New System.Drawing.Point(-5, -30)
        Me.ResponseDataTabControl.Name = "ResponseDataTabControl"
        Me.ResponseDataTabControl.SelectedIndex = 0
        Me.ResponseDataTabControl.Size = New System.Drawing.Size(271, 603)
        Me.ResponseDataTabControl.TabIndex = 0
        '
        'PostInputTabPage
        '
        Me.PostInputTabPage.Controls.Add(Me.WebBrowser1)
        Me.PostInputTabPage.Controls.Add(Me.LinkLabel1)
        Me.PostInputTabPage.Controls.Add(Me.cmdTweet)
        Me.PostInputTabPage.Controls.Add(Me.CheckBox1)
        Me.PostInputTabPage.Controls.Add(Me.ComboBox2)
        Me.PostInputTabPage.Controls.Add(Me.Label16)
        Me.PostInputTabPage.Controls.Add(Me.Label14)
        Me.PostInputTabPage.Controls.Add(Me.Label6)
        Me.PostInputTabPage.Controls.Add(Me.Label15)
        Me.PostInputTabPage.Controls.Add(Me.Label13)
        Me.PostInputTabPage.Controls.Add(Me.txtStop)
        Me.PostInputTabPage.Controls.Add(Me.Label12)
        Me.PostInputTabPage.Controls.Add(Me.Label11)
        Me.PostInputTabPage.Controls.Add(Me.txtInterval)
        Me.PostInputTabPage.Controls.Add(Me.ComboBox1)
        Me.PostInputTabPage.Controls.Add(Me.Label10)
        Me.PostInputTabPage.Controls.Add(Me.Label9)
        Me.PostInputTabPage.Controls.Add(Me.Label8)
        Me.PostInputTabPage.Controls.Add(Me.Label7)
        Me.PostInputTabPage.Controls.Add(Me.Label5)
        Me.PostInputTabPage.Controls.Add(Me.Label4)
        Me.PostInputTabPage.Controls.Add(Me.PictureBox1)
        Me.PostInputTabPage.Controls.Add(Me.GroupBox1)
        Me.PostInputTabPage.Controls.Add(Me.cmdOpen)
        Me.PostInputTabPage.Controls.Add(Me.DisplayWebPageCheckBox)
        Me.PostInputTabPage.Controls.Add(Me.RememberMeCheckBox)
        Me.PostInputTabPage.Controls.Add(Me.Status)
        Me.PostInputTabPage.Controls.Add(Me.TweetMessageRichText1)
        Me.PostInputTabPage.Controls.Add(Me.TweetButton)
        Me.PostInputTabPage.Controls.Add(Me.LogoutButton)
        Me.PostInputTabPage.Controls.Add(Me.PasswordTextBox)
        Me.PostInputTabPage.Controls.Add(passwordLabel)
        Me.PostInputTabPage.Controls.Add(Me.AuthenticityTokenTextBox)
        Me.PostInputTabPage.Controls.Add(Me.UsernameTextBox)
        Me.PostInputTabPage.Controls.Add(usernameLabel)
        Me.PostInputTabPage.Controls.Add(Label3)
        Me.PostInputTabPage.Controls.Add(Label1)
        Me.PostInputTabPage.Controls.Add(Me.GetFormValuesButton)
        Me.PostInputTabPage.Controls.Add(Label2)
        Me.PostInputTabPage.Controls.Add(Me.LoginHrefTextBox)
        Me.PostInputTabPage.Controls.Add(Me.TwitterForumUrlTextBox)
        Me.PostInputTabPage.Controls.Add(Me.ShapeContainer1)
        Me.PostInputTabPage.Location = New System.Drawing.Point(4, 22)
        Me.PostInputTabPage.Name = "PostInputTabPage"
        Me.PostInputTabPage.Size = New System.Drawing.Size(263, 577)
        Me.PostInputTabPage.TabIndex = 2
        Me.PostInputTabPage.Text = "Post Input"
        '
        'cmdTweet
        '
        Me.cmdTweet.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTweet.Location = New System.Drawing.Point(7, 289)
        Me.cmdTweet.Name = "cmdTweet"
        Me.cmdTweet.Size = New System.Drawing.Size(168, 22)
        Me.cmdTweet.TabIndex = 7
        Me.cmdTweet.Text = "Begin Tweeting"
        Me.cmdTweet.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(10, 365)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox1.TabIndex = 115
        Me.CheckBox1.Text = "Always on top."
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(71, 245)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox2.TabIndex = 112
        Me.ComboBox2.Text = "Randomly"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(4, 248)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 18)
        Me.Label16.TabIndex = 114
        Me.Label16.Text = "Post tweets:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 231)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 24)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "4. Any particular order?"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(146, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 111
        Me.Label6.Text = "Help"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label15.Location = New System.Drawing.Point(7, 344)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(134, 13)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = "0 tweets have been posted."
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(48, 205)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(135, 18)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "tweets have been posted."
        '
        'txtStop
        '
        Me.txtStop.Location = New System.Drawing.Point(7, 200)
        Me.txtStop.Name = "txtStop"
        Me.txtStop.Size = New System.Drawing.Size(35, 21)
        Me.txtStop.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 18)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "3. Stop posting tweets after:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(147, 13)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "Enter your Twitter Credentials:"
        '
        'txtInterval
        '
        Me.txtInterval.Location = New System.Drawing.Point(7, 154)
        Me.txtInterval.Name = "txtInterval"
        Me.txtInterval.Size = New System.Drawing.Size(70, 21)
        Me.txtInterval.TabIndex = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(86, 153)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox1.TabIndex = 5
        Me.ComboBox1.Text = "Minutes"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(5, 384)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 20)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "■"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 273)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 18)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "5. Start your tweet schedule:"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(4, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(169, 18)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "2. Post a new tweet every:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "1. Load your tweets:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(261, 504)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 44)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "Tweets are posted in random order and include a timestamp. Any tweet over 140 cha" & _
            "racters will be truncated."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(260, 415)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 13)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "Preview of last tweet posted:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 425)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(187, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 95
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(293, 322)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(207, 90)
        Me.GroupBox1.TabIndex = 94
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Schedule your tweets:"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 65)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Every 60 Minutes"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Every 30 Minutes"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Every 15 Minutes"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'cmdOpen
        '
        Me.cmdOpen.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOpen.Location = New System.Drawing.Point(7, 111)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(168, 22)
        Me.cmdOpen.TabIndex = 3
        Me.cmdOpen.Text = "Load Tweets"
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'DisplayWebPageCheckBox
        '
        Me.DisplayWebPageCheckBox.AutoSize = True
        Me.DisplayWebPageCheckBox.Checked = My.MySettings.Default.DisplayWebPageSetting
        Me.DisplayWebPageCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DisplayWebPageCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DisplayWebPageSetting", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DisplayWebPageCheckBox.Location = New System.Drawing.Point(626, 62)
        Me.DisplayWebPageCheckBox.Name = "DisplayWebPageCheckBox"
        Me.DisplayWebPageCheckBox.Size = New System.Drawing.Size(76, 17)
        Me.DisplayWebPageCheckBox.TabIndex = 91
        Me.DisplayWebPageCheckBox.Text = "Show Page"
        Me.DisplayWebPageCheckBox.UseVisualStyleBackColor = True
        '
        'RememberMeCheckBox
        '
        Me.RememberMeCheckBox.AutoSize = True
        Me.RememberMeCheckBox.Checked = My.MySettings.Default.RememberMeSetting
        Me.RememberMeCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RememberMeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RememberMeSetting", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RememberMeCheckBox.Location = New System.Drawing.Point(480, 57)
        Me.RememberMeCheckBox.Name = "RememberMeCheckBox"
        Me.RememberMeCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.RememberMeCheckBox.TabIndex = 90
        Me.RememberMeCheckBox.Text = "Remember Me"
        Me.RememberMeCheckBox.UseVisualStyleBackColor = True
        '
        'Status
        '
        Me.Status.Dock = System.Windows.Forms.DockStyle.None
        Me.Status.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.Status.Location = New System.Drawing.Point(34, 384)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(81, 22)
        Me.Status.SizingGrip = False
        Me.Status.TabIndex = 89
        Me.Status.Text = "Idle..."
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(64, 17)
        Me.StatusLabel.Text = "Logged out."
        '
        'TweetMessageRichText1
        '
        Me.TweetMessageRichText1.Enabled = False
        Me.TweetMessageRichText1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TweetMessageRichText1.Location = New System.Drawing.Point(250, 433)
        Me.TweetMessageRichText1.MaxLength = 134
        Me.TweetMessageRichText1.Name = "TweetMessageRichText1"
        Me.TweetMessageRichText1.Size = New System.Drawing.Size(168, 57)
        Me.TweetMessageRichText1.TabIndex = 88
        Me.TweetMessageRichText1.Text = ""
        '
        'TweetButton
        '
        Me.TweetButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TweetButton.Location = New System.Drawing.Point(566, 170)
        Me.TweetButton.Name = "TweetButton"
        Me.TweetButton.Size = New System.Drawing.Size(0, 23)
        Me.TweetButton.TabIndex = 87
        Me.TweetButton.Text = "Tweet"
        Me.TweetButton.UseVisualStyleBackColor = True
        '
        'LogoutButton
        '
        Me.LogoutButton.Enabled = False
        Me.LogoutButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogoutButton.Location = New System.Drawing.Point(7, 315)
        Me.LogoutButton.Name = "LogoutButton"
        Me.LogoutButton.Size = New System.Drawing.Size(168, 22)
        Me.LogoutButton.TabIndex = 8
        Me.LogoutButton.Text = "Logout and Stop Tweeting"
        Me.LogoutButton.UseVisualStyleBackColor = True
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(71, 60)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(104, 21)
        Me.PasswordTextBox.TabIndex = 2
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'AuthenticityTokenTextBox
        '
        Me.AuthenticityTokenTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthenticityTokenTextBox.Location = New System.Drawing.Point(614, 115)
        Me.AuthenticityTokenTextBox.Name = "AuthenticityTokenTextBox"
        Me.AuthenticityTokenTextBox.ReadOnly = True
        Me.AuthenticityTokenTextBox.Size = New System.Drawing.Size(0, 21)
        Me.AuthenticityTokenTextBox.TabIndex = 0
        Me.AuthenticityTokenTextBox.Tag = "8"
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.Location = New System.Drawing.Point(71, 36)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New System.Drawing.Size(104, 21)
        Me.UsernameTextBox.TabIndex = 1
        '
        'GetFormValuesButton
        '
        Me.GetFormValuesButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetFormValuesButton.Location = New System.Drawing.Point(566, 86)
        Me.GetFormValuesButton.Name = "GetFormValuesButton"
        Me.GetFormValuesButton.Size = New System.Drawing.Size(0, 23)
        Me.GetFormValuesButton.TabIndex = 5
        Me.GetFormValuesButton.Text = "Get Authenticity Token"
        Me.GetFormValuesButton.UseVisualStyleBackColor = True
        '
        'LoginHrefTextBox
        '
        Me.LoginHrefTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoginHrefTextBox.Location = New System.Drawing.Point(605, 34)
        Me.LoginHrefTextBox.Name = "LoginHrefTextBox"
        Me.LoginHrefTextBox.Size = New System.Drawing.Size(0, 21)
        Me.LoginHrefTextBox.TabIndex = 4
        Me.LoginHrefTextBox.Text = "intent/session"
        '
        'TwitterForumUrlTextBox
        '
        Me.TwitterForumUrlTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TwitterForumUrlTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TwitterForumUrlSetting", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.TwitterForumUrlTextBox.Location = New System.Drawing.Point(582, 7)
        Me.TwitterForumUrlTextBox.Name = "TwitterForumUrlTextBox"
        Me.TwitterForumUrlTextBox.ReadOnly = True
        Me.TwitterForumUrlTextBox.Size = New System.Drawing.Size(0, 21)
        Me.TwitterForumUrlTextBox.TabIndex = 3
        Me.TwitterForumUrlTextBox.Text = "https://twitter.com/"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(263, 577)
        Me.ShapeContainer1.TabIndex = 116
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = -12
        Me.LineShape2.X2 = 213
        Me.LineShape2.Y1 = 87
        Me.LineShape2.Y2 = 87
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.AppWorkspace
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = -9
        Me.LineShape1.X2 = 216
        Me.LineShape1.Y1 = 88
        Me.LineShape1.Y2 = 88
        '
        'SourceViewTabPage
        '
        Me.SourceViewTabPage.Controls.Add(Me.PageSourceRichTextBox)
        Me.SourceViewTabPage.Location = New System.Drawing.Point(4, 22)
        Me.SourceViewTabPage.Name = "SourceViewTabPage"
        Me.SourceViewTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SourceViewTabPage.Size = New System.Drawing.Size(263, 577)
        Me.SourceViewTabPage.TabIndex = 1
        Me.SourceViewTabPage.Text = "Returned Page Source"
        Me.SourceViewTabPage.UseVisualStyleBackColor = True
        '
        'PageSourceRichTextBox
        '
        Me.PageSourceRichTextBox.Location = New System.Drawing.Point(3, 3)
        Me.PageSourceRichTextBox.Name = "PageSourceRichTextBox"
        Me.PageSourceRichTextBox.ReadOnly = True
        Me.PageSourceRichTextBox.Size = New System.Drawing.Size(1074, 371)
        Me.PageSourceRichTextBox.TabIndex = 0
        Me.PageSourceRichTextBox.Text = ""
        '
        'WebPageTabPage
        '
        Me.WebPageTabPage.Controls.Add(Me.WebPageBrowser)
        Me.WebPageTabPage.Location = New System.Drawing.Point(4, 22)
        Me.WebPageTabPage.Name = "WebPageTabPage"
        Me.WebPageTabPage.Size = New System.Drawing.Size(263, 577)
        Me.WebPageTabPage.TabIndex = 3
        Me.WebPageTabPage.Text = "Web Page"
        Me.WebPageTabPage.UseVisualStyleBackColor = True
        '
        'WebPageBrowser
        '
        Me.WebPageBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebPageBrowser.Location = New System.Drawing.Point(0, 0)
        Me.WebPageBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebPageBrowser.Name = "WebPageBrowser"
        Me.WebPageBrowser.ScriptErrorsSuppressed = True
        Me.WebPageBrowser.Size = New System.Drawing.Size(263, 577)
        Me.WebPageBrowser.TabIndex = 0
        '
        'DisplayReturnedPageSourceTimer
        '
        Me.DisplayReturnedPageSourceTimer.Interval = 1500
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'Timer2
        '
        Me.Timer2.Interval = 5000
        '
        'Timer0
        '
        Me.Timer0.Interval = 1000
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(2, 411)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(184, 13)
        Me.LinkLabel1.TabIndex = 117
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Please support PreTweet by donating."
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(229, 231)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(51, 84)
        Me.WebBrowser1.TabIndex = 118
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(183, 464)
        Me.Controls.Add(Me.ResponseDataTabControl)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PreTweet"
        Me.TopMost = True
        Me.ResponseDataTabControl.ResumeLayout(False)
        Me.PostInputTabPage.ResumeLayout(False)
        Me.PostInputTabPage.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.SourceViewTabPage.ResumeLayout(False)
        Me.WebPageTabPage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ResponseDataTabControl As System.Windows.Forms.TabControl
    Private WithEvents SourceViewTabPage As System.Windows.Forms.TabPage
    Private WithEvents PageSourceRichTextBox As System.Windows.Forms.RichTextBox
    Private WithEvents PostInputTabPage As System.Windows.Forms.TabPage
    Private WithEvents WebPageTabPage As System.Windows.Forms.TabPage
    Private WithEvents WebPageBrowser As System.Windows.Forms.WebBrowser
    Private WithEvents Status As System.Windows.Forms.StatusStrip
    Private WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents DisplayReturnedPageSourceTimer As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Private WithEvents DisplayWebPageCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents RememberMeCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents TweetMessageRichText1 As System.Windows.Forms.RichTextBox
    Private WithEvents TweetButton As System.Windows.Forms.Button
    Private WithEvents LogoutButton As System.Windows.Forms.Button
    Private WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Private WithEvents AuthenticityTokenTextBox As System.Windows.Forms.TextBox
    Private WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Private WithEvents GetFormValuesButton As System.Windows.Forms.Button
    Private WithEvents LoginHrefTextBox As System.Windows.Forms.TextBox
    Private WithEvents TwitterForumUrlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdTweet As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtStop As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
