Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic.PowerPacks

''' <summary>
''' Runs a timed posting loop from one form. The user loads a text file of messages, sets an
''' interval, a unit, an order and a stop count, then starts. The form signs in through a PostData
''' object on background threads and posts whatever message is in the preview box. Three timers are
''' chained: Timer0 fires once, one second after start, posts the first message and arms Timer1 with
''' the real interval. Each Timer1 tick picks the next message, repeats the login request and arms
''' Timer2, which posts five seconds later, counts the post and ends the application at the stop
''' count. Hidden buttons are clicked in code so timers and user actions share one handler, and
''' events raised on worker threads are marshalled to the UI thread before they touch controls.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' TweetList receives file lines from index 1 upward, so index 0 is never filled by loading; x
    ''' is both the number of lines loaded and the highest filled index, and it is not reset, so
    ''' loading a second file appends after the first.
    ''' </summary>
    Dim TweetList(99999) As String, x As Integer
    ''' <summary>
    ''' Interval count in the unit chosen in ComboBox1, taken from txtInterval when the schedule
    ''' starts.
    ''' </summary>
    Dim XInterval As Integer
    ''' <summary>
    ''' Posts counted so far, compared with txtStop in Timer2_Tick and reset to zero on logout.
    ''' </summary>
    Dim TweetCount As Integer
    ''' <summary>
    ''' Index into TweetList of the message currently in the preview box.
    ''' </summary>
    Dim nextvalue As Integer
    Dim EventUpdateCounter As Long

    ''' <summary>
    ''' Only about:blank may load here, so page source assigned through DocumentText can be shown
    ''' but links and redirects inside it cannot navigate away.
    ''' </summary>
    Private Sub WebPageBrowser_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebPageBrowser.Navigating
        If Not e.Url.ToString() = "about:blank" Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Both helpers are created on the first call and reused afterwards, so PostData keeps the base
    ''' URL it was built with. Each Timer1 tick calls this, but a login thread starts only while
    ''' IsLoggedIn is false.
    ''' </summary>
    Private Sub GetFormValuesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetFormValuesButton.Click
        If m_notifierHandler Is Nothing Then
            m_notifierHandler = New Pretweet.NotifierHandler
        End If
        If m_postData Is Nothing Then
            m_postData = New Pretweet.PostData(TwitterForumUrlTextBox.Text, m_notifierHandler)
        End If
        If Not m_postData.IsLoggedIn Then
            Display("Attempting to login.")
            ' The account is read here on the UI thread, and the login thread uses only these copies.
            Dim username As String = UsernameTextBox.Text, password As String = PasswordTextBox.Text, rememberMe As Boolean = RememberMeCheckBox.Checked
            InitiateThread(Sub()
                               m_postData.AttemptLogin(username, password, rememberMe)
                           End Sub)

        End If
    End Sub
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below receive LoggedOut, AuthenticityToken,
    ''' ReturnedPageSource and Notifies.
    ''' </summary>
    Private WithEvents m_postData As Pretweet.PostData
    Private WithEvents m_notifierHandler As Pretweet.NotifierHandler
    Private m_messageDisplay As Pretweet.MessageDisplay
    ''' <summary>
    ''' Last page source received, kept so the display timer can render it after the browser has
    ''' been blanked.
    ''' </summary>
    Private m_returnedPageSource As String
    ''' <summary>
    ''' The logout request runs in the background, but the schedule's timers are stopped, the
    ''' controls unlocked and the counter reset straight away, without waiting for its result.
    ''' </summary>
    Private Sub LogoutButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoutButton.Click
        If m_postData IsNot Nothing Then
            If m_postData.IsLoggedIn Then
                Display("Attempting to logout.")
                InitiateThread(Sub()
                                   m_postData.AttemptLogout()
                               End Sub)
            End If
            Timer0.Enabled = False
            Timer1.Enabled = False
            Timer2.Enabled = False
            UsernameTextBox.Enabled = True
            PasswordTextBox.Enabled = True
            cmdOpen.Enabled = True
            txtInterval.Enabled = True
            ComboBox1.Enabled = True
            ComboBox2.Enabled = True
            txtStop.Enabled = True
            cmdTweet.Enabled = True
            LogoutButton.Enabled = False
            Label10.ForeColor = Color.DarkRed
            TweetCount = 0
            Label15.Text = TweetCount & " tweets have been posted."
            Me.Text = "PreTweet."
        End If
    End Sub
    ''' <summary>
    ''' Raised on a worker thread, so the token box is cleared through Invoke.
    ''' </summary>
    Private Sub LoggedOut() Handles m_postData.LoggedOut
        AuthenticityTokenTextBox.Invoke(DirectCast(Sub()
                                                       AuthenticityTokenTextBox.Clear()
                                                   End Sub, MethodInvoker))
    End Sub

    ''' <summary>
    ''' Builds the post from the preview text, a space and an "hhmm" 12-hour stamp; at 15:07 a
    ''' loaded line "Hi" plus its CR LF becomes "Hi", CR LF, " 0307".
    ''' </summary>
    Private Sub TweetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TweetButton.Click
        Dim PostTimeStamp As String
        ' Any runtime error in this handler is skipped, and execution continues with the next
        ' statement.
        On Error Resume Next
        PostTimeStamp = Format(Date.Now, "hhmm")
        If m_postData Is Nothing OrElse Not m_postData.IsLoggedIn() Then
            Display("Currently logged out.")

            Exit Sub

        ElseIf TweetMessageRichText1.Text.Trim() = String.Empty Then
            Display("Empty tweet, trying again.")

            Exit Sub

        End If

        Display("Attempting to tweet.")
        Dim tweet As String = String.Concat(TweetMessageRichText1.Text, " ", PostTimeStamp)
        ' Example: a 138-character line plus CR LF, space and four-digit stamp is 145 characters,
        ' and cutting it to 140 keeps only the line and the CR LF.
        If Len(tweet) > 140 Then
            tweet = Mid(tweet, 1, 140)
        End If

        ' The request runs on a background thread, and its outcome returns through the PostData
        ' and notifier events.
        PostTweet(tweet)
    End Sub
    ''' <summary>
    ''' Starts the post apart from TweetButton_Click, whose On Error Resume Next may not share a
    ''' method with a lambda that captures its local.
    ''' </summary>
    Private Sub PostTweet(ByVal tweet As String)
        InitiateThread(Sub()
                           m_postData.AttemptTweet(tweet)
                       End Sub)
    End Sub
    ''' <summary>
    ''' Runs once per arming: it disables itself, blanks the browser, then renders the stored source
    ''' 1500 ms after ReturnedPageSource enabled it.
    ''' </summary>
    Private Sub DisplayReturnedPageSourceTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayReturnedPageSourceTimer.Tick
        On Error Resume Next
        DisplayReturnedPageSourceTimer.Enabled = False
        WebPageBrowser.Navigate("about:blank")
        If WebPageBrowser.Document IsNot Nothing Then
            WebPageBrowser.Document.Write(String.Empty)
        End If
        WebPageBrowser.DocumentText = m_returnedPageSource
    End Sub


    Private Sub Display(ByVal Message As String)
        If m_messageDisplay Is Nothing Then
            m_messageDisplay = New Pretweet.MessageDisplay
        End If
        m_messageDisplay.Display(Status, StatusLabel, Message)
    End Sub
    ''' <summary>
    ''' Background threads do not keep the process alive once the form closes.
    ''' </summary>
    Private Sub InitiateThread(ByVal ThreadStart As ThreadStart)
        Dim workerThread As Thread = New Thread(ThreadStart)
        workerThread.IsBackground = True
        workerThread.Start()
        m_workerThreads.RemoveAll(Function(finished) Not finished.IsAlive)
        m_workerThreads.Add(workerThread)
    End Sub
    ''' <summary>
    ''' Worker threads still running when the last one started, which Timer2_Tick waits for before
    ''' it ends the application.
    ''' </summary>
    Private m_workerThreads As New List(Of Thread)
    Private Sub AuthenticityToken(ByVal sender As Object, ByVal e As EventArgs) Handles m_postData.AuthenticityToken
        ' The value is copied into a local before Invoke, so the UI-thread delegate reads only
        ' that captured string.
        Dim AuthenticityTokenValue As String = DirectCast(e, AuthenticityTokenEventArgs).AuthenticityTokenValue
        AuthenticityTokenTextBox.Invoke(DirectCast(Sub()
                                                       AuthenticityTokenTextBox.Text = AuthenticityTokenValue
                                                   End Sub, MethodInvoker))
    End Sub
    ''' <summary>
    ''' When called from a worker thread, this re-invokes itself on the UI thread and returns, so
    ''' the body below only ever runs on the UI thread.
    ''' </summary>
    Private Sub ReturnedPageSource(ByVal sender As Object, ByVal e As EventArgs) Handles m_postData.ReturnedPageSource
        If PageSourceRichTextBox.InvokeRequired Then
            PageSourceRichTextBox.Invoke(New Action(Of Object, EventArgs)(AddressOf ReturnedPageSource), sender, e)
            Return
        End If
        Dim ReturnedPageSourceValue As String = DirectCast(e, ReturnedPageSourceEventArgs).ReturnedPageSourceValue
        PageSourceRichTextBox.Text = ReturnedPageSourceValue
        m_returnedPageSource = ReturnedPageSourceValue
        ' Rendering is deferred through the timer only while Show Page is checked; otherwise the
        ' source appears only in the text tab.
        If DisplayWebPageCheckBox.Checked Then
            DisplayReturnedPageSourceTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Notifier messages go through the same status display used everywhere else.
    ''' </summary>
    Private Sub Notifier(ByVal sender As Object, ByVal e As EventArgs) Handles m_notifierHandler.Notifies
        Display(DirectCast(e, NotifierEventArgs).NotifierValue)
    End Sub

    ''' <summary>
    ''' Timer0 has a 1000 ms interval and disables itself at the end, so it fires once per start. It
    ''' posts the first message, then converts XInterval to milliseconds for Timer1; for example, 2
    ''' Hours gives 2 * 60000 * 60 = 7,200,000.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        On Error Resume Next
        ' An empty preview stops this timer and prompts the user, yet the click below still runs
        ' and TweetButton_Click reports the empty tweet.
        If TweetMessageRichText1.Text = "" Then
            Timer0.Enabled = False
            MessageBox.Show("Load your tweets from a text file.")
        End If
        TweetButton.PerformClick()

        ' The indicator is green unless the status label reads exactly "Logged out.".
        If StatusLabel.Text = "Logged out." Then
            Label10.ForeColor = Color.DarkRed
        Else
            Label10.ForeColor = Color.Green
        End If

        ' The products are Integer, so they hold at most 2,147,483,647 ms, which is 24 days at
        ' most. Unit text other than these three items leaves Timer1 off, and no further posts
        ' follow.
        If ComboBox1.Text = "Minutes" Then
            Timer1.Interval = XInterval * 60000
            Timer1.Enabled = True
        End If
        If ComboBox1.Text = "Hours" Then
            Timer1.Interval = XInterval * 60000 * 60
            Timer1.Enabled = True
        End If
        If ComboBox1.Text = "Days" Then
            Timer1.Interval = XInterval * 60000 * 60 * 24
            Timer1.Enabled = True
        End If

        Timer0.Enabled = False

    End Sub

    ''' <summary>
    ''' Each interval this shows the next message, repeats the login request and arms Timer2 (5000
    ''' ms), so the post follows the login attempt.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim rndNext As New Random
        If ComboBox2.Text = "Randomly" Then
            ' Next(1, x + 1) returns 1 through x, e.g. 1, 2 or 3 for three loaded lines.
            nextvalue = rndNext.Next(1, x + 1)
            TweetMessageRichText1.Text = TweetList(nextvalue)
        Else
            ' The index advances and wraps to 1 once it passes x, before the read; with x = 3 the
            ' indices read run 2, 3, 1, 2, 3.
            nextvalue = nextvalue + 1
            If nextvalue > x Then
                nextvalue = 1
            End If
            TweetMessageRichText1.Text = TweetList(nextvalue)
        End If
        GetFormValuesButton.PerformClick()

        Timer2.Enabled = True

        If StatusLabel.Text = "Logged out." Then
            Label10.ForeColor = Color.DarkRed
        Else
            Label10.ForeColor = Color.Green
        End If

    End Sub

    ''' <summary>
    ''' A one-shot post. With a stop count of 3, the first post counts 1 (counted in
    ''' cmdTweet_Click), then Timer2 reaches 2 and then 3, which starts the logout and, once that
    ''' logout and the last post have finished, End terminates the whole application.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        TweetButton.PerformClick()
        TweetCount = TweetCount + 1
        If TweetCount >= (Val(txtStop.Text)) Then
            LogoutButton.PerformClick()
            ' Messages are pumped while waiting, as the threads report back through Invoke.
            Do While m_workerThreads.Exists(Function(running) running.IsAlive)
                Application.DoEvents()
            Loop
            End
        End If
        Label15.Text = TweetCount & " tweets have been posted."
        Me.Text = "PreTweet: " & TweetCount & " tweets."
        Timer2.Enabled = False

    End Sub

    ''' <summary>
    ''' Credentials must be filled before loading. If the dialog is cancelled, the starting index is
    ''' still chosen from whatever was loaded before.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Dim rnd As New Random
        If UsernameTextBox.Text = "" Or PasswordTextBox.Text = "" Then
            MessageBox.Show("Please enter a Username and Password.")
            Exit Sub
        End If
        With OpenFileDialog1
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "txt"
            .FileName = ""
            .Filter = "Text Files (*.txt)|*.txt|" & "All Files (*.*)|*.*"
            .Multiselect = False
        End With
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sr As New StreamReader(OpenFileDialog1.FileName, True)

            ' Peek returns -1 at end of stream, so every line, blank ones included, takes a slot.
            Do While sr.Peek <> -1
                x = x + 1
                ' The CR LF appended here becomes part of the posted text, ahead of the timestamp.
                TweetList(x) = sr.ReadLine + vbCrLf
            Loop
            sr.Close()
        End If
        If ComboBox2.Text = "Randomly" Then
            nextvalue = rnd.Next(1, x + 1)
        Else
            nextvalue = 1
        End If
        TweetMessageRichText1.Text = TweetList(nextvalue)
    End Sub

    ''' <summary>
    ''' Val reads only leading digits, so "15abc" gives 15 and "abc" gives 0, which the check below
    ''' rejects.
    ''' </summary>
    Private Sub cmdTweet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTweet.Click

        ' Timer1 holds at most 2,147,483,647 ms, so an interval longer than that, such as 25 Days, is
        ' refused here rather than overflowing in Timer0_Tick.
        If txtInterval.Text = "" OrElse Val(txtInterval.Text) * 60000 * If(ComboBox1.Text = "Days", 1440, If(ComboBox1.Text = "Hours", 60, 1)) > Integer.MaxValue Then
            MessageBox.Show("Please enter a valid number.")
            txtInterval.Text = ""
            Exit Sub
        End If
        XInterval = Val(txtInterval.Text)
        If Not IsNumeric(XInterval) Or XInterval <= 0 Then
            MessageBox.Show("Valid numbers only please.")
            txtInterval.Text = ""
            Exit Sub
        End If
        ' The stop count is refused when it is zero or less or not numeric, so "abc" and "0" are
        ' both refused.
        If Val(txtStop.Text) <= 0 OrElse Not IsNumeric(txtStop.Text) Then
            MessageBox.Show("Valid numbers only please.")
            txtStop.Text = ""
            Exit Sub
        End If
        ' Settings stay locked while the schedule runs; LogoutButton_Click unlocks them.
        UsernameTextBox.Enabled = False
        PasswordTextBox.Enabled = False
        cmdOpen.Enabled = False
        txtInterval.Enabled = False
        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        txtStop.Enabled = False
        cmdTweet.Enabled = False

        LogoutButton.Enabled = True

        ' Login is requested first and Timer0 posts one second later; the counter is raised here
        ' so that first post is counted.
        GetFormValuesButton.PerformClick()
        Timer0.Enabled = True
        TweetCount = TweetCount + 1
        Label15.Text = TweetCount & " tweets have been posted."
        Me.Text = "PreTweet: " & TweetCount & " tweets."
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Process.Start("http://www.newsportal.example/")
    End Sub

    ''' <summary>
    ''' These items are the exact strings that Timer0_Tick, Timer1_Tick and cmdOpen_Click compare
    ''' ComboBox1 and ComboBox2 against.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ComboBox1.Items.Add("Minutes")
        ComboBox1.Items.Add("Hours")
        ComboBox1.Items.Add("Days")
        ComboBox2.Items.Add("Sequentially")
        ComboBox2.Items.Add("Randomly")
        WebBrowser1.Navigate("http://vendor.example/PretweetUses.htm")

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' The designer starts this box checked and the form on top, so both begin in step.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Me.TopMost = True

        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=donations%40vendor%2eexample&amount=&no_shipping=2&no_note=1&tax=0&currency_code=USD&bn=PP%2dDonationsBF&charset=UTF%2d8")
    End Sub
End Class
