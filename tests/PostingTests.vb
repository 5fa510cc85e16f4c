Imports System.Reflection

''' <summary>
''' Begin Tweeting, the first post and Logout and Stop Tweeting, against the site's stand-in.
''' </summary>
Public Class PostingTests
    ''' <summary>
    ''' Enters the account and loads one line through the file dialog. It sets an interval of 1 and
    ''' a stop count of 5, then clicks Begin Tweeting. Sign-in and posting finish later, so callers
    ''' wait on the status with WaitFor.
    ''' </summary>
    Private Shared Sub BeginTweeting(ByVal form As MainForm, ByVal password As String, ByVal line As String)
        EnterAccount(form, password)
        LoadTweets(form, line)
        Find(Of TextBox)(form, "txtInterval").Text = "1"
        Find(Of TextBox)(form, "txtStop").Text = "5"
        Click(form, "cmdTweet")
    End Sub

    <Fact>
    Public Sub BeginTweetingSignsInAndPostsTheLoadedLineWithItsStamp()
        Using form As MainForm = Open()
            Dim site As SiteStandIn.Site = StartSite(form)
            ' The posted text is expected to end with a CRLF, a space and the hhmm time. Reading
            ' the clock on both sides of the wait lets the check pass when a minute ends mid-test,
            ' e.g. 0959 before and 1000 after.
            Dim before As String = Format(Date.Now, "hhmm")
            BeginTweeting(form, "secret", "Hello from the schedule")
            Assert.True(WaitFor(Function() Status(form) = "Tweet posted."))
            Dim after As String = Format(Date.Now, "hhmm")
            Assert.Contains(site.Posts.Single(), {"Hello from the schedule" & vbCrLf & " " & before, "Hello from the schedule" & vbCrLf & " " & after})
            Assert.Matches("^[0-9a-f]{32}$", Find(Of TextBox)(form, "AuthenticityTokenTextBox").Text)
            Assert.Equal("1 tweets have been posted.", Find(Of Label)(form, "Label15").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordLeavesTheFormLoggedOutAndPostsNothing()
        Using form As MainForm = Open()
            Dim site As SiteStandIn.Site = StartSite(form)
            BeginTweeting(form, "wrong", "Never posted")
            Assert.True(WaitFor(Function() Status(form) = "Currently logged out."))
            Assert.Contains("wrong username or password", Find(Of RichTextBox)(form, "PageSourceRichTextBox").Text)
            Assert.Empty(site.Posts)
        End Using
    End Sub

    <Fact>
    Public Sub LogoutEndsTheSessionUnlocksTheSettingsAndResetsTheCount()
        Using form As MainForm = Open()
            StartSite(form)
            BeginTweeting(form, "secret", "Last one")
            Assert.True(WaitFor(Function() Status(form) = "Tweet posted."))
            Click(form, "LogoutButton")
            Assert.True(WaitFor(Function() Status(form) = "Logged out."))
            Assert.Equal("<html><body>Logged out.</body></html>", Find(Of RichTextBox)(form, "PageSourceRichTextBox").Text)
            Assert.Equal("", Find(Of TextBox)(form, "AuthenticityTokenTextBox").Text)
            Assert.Equal("0 tweets have been posted.", Find(Of Label)(form, "Label15").Text)
            Assert.True(Find(Of Button)(form, "cmdTweet").Enabled)
            Assert.True(Find(Of TextBox)(form, "PasswordTextBox").Enabled)
            Assert.False(Find(Of Button)(form, "LogoutButton").Enabled)
            ' The interval timer, armed by the first post, must not sign in and post again.
            Assert.False(CType(GetType(MainForm).GetProperty("Timer1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Windows.Forms.Timer).Enabled)
        End Using
    End Sub
End Class
