Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Signs in to the site at the forum URL, posts through the signed-in session and logs out. MainForm
''' calls each Attempt on a worker thread; every page that comes back is raised as
''' ReturnedPageSource and every outcome is told through the NotifierHandler.
''' </summary>
Public Class PostData
    ''' <summary>
    ''' The login page's address below the forum URL, as LoginHrefTextBox shows it.
    ''' </summary>
    Private Const LoginHref As String = "intent/session"
    Private ReadOnly m_forumUrl As String
    Private ReadOnly m_notifierHandler As NotifierHandler
    ''' <summary>
    ''' Holds the session cookie that the site sets at sign-in, sent with every later request.
    ''' </summary>
    Private ReadOnly m_cookies As New CookieContainer
    Private m_authenticityToken As String = ""
    Private m_isLoggedIn As Boolean

    Public Event LoggedOut()
    Public Event AuthenticityToken(ByVal sender As Object, ByVal e As EventArgs)
    Public Event ReturnedPageSource(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New(ByVal forumUrl As String, ByVal notifierHandler As NotifierHandler)
        m_forumUrl = forumUrl
        m_notifierHandler = notifierHandler
    End Sub

    Public ReadOnly Property IsLoggedIn As Boolean
        Get
            Return m_isLoggedIn
        End Get
    End Property

    ''' <summary>
    ''' Reads the hidden authenticity token from the login page, then sends the account with it;
    ''' the session counts as signed in only when the site accepts the account.
    ''' </summary>
    Public Sub AttemptLogin(ByVal username As String, ByVal password As String, ByVal rememberMe As Boolean)
        Try
            Dim loginPage As String = Send(LoginHref, Nothing)
            m_authenticityToken = Regex.Match(loginPage, "name=""authenticity_token"" value=""([^""]*)""").Groups(1).Value
            RaiseEvent AuthenticityToken(Me, New AuthenticityTokenEventArgs(m_authenticityToken))
            Send(LoginHref, "username=" & Uri.EscapeDataString(username) & "&password=" & Uri.EscapeDataString(password) &
                 "&remember_me=" & If(rememberMe, "1", "0"), m_isLoggedIn)
            m_notifierHandler.Notify(If(m_isLoggedIn, "Logged in.", "Login refused."))
        Catch ex As WebException
            m_notifierHandler.Notify("Site not reached.")
        End Try
    End Sub

    Public Sub AttemptTweet(ByVal tweet As String)
        Try
            Dim posted As Boolean
            Send("status/update", "status=" & Uri.EscapeDataString(tweet), posted)
            m_notifierHandler.Notify(If(posted, "Tweet posted.", "Tweet refused."))
        Catch ex As WebException
            m_notifierHandler.Notify("Site not reached.")
        End Try
    End Sub

    Public Sub AttemptLogout()
        Try
            Send("logout", "")
            m_isLoggedIn = False
            RaiseEvent LoggedOut()
            m_notifierHandler.Notify("Logged out.")
        Catch ex As WebException
            m_notifierHandler.Notify("Site not reached.")
        End Try
    End Sub

    ''' <summary>
    ''' Gets the page at href below the forum URL, or posts the form fields there with the
    ''' authenticity token. One request at a time goes out, so a logout started just after a post
    ''' does not overtake it. The page that comes back is raised even when the site refuses the
    ''' request with an error status; accepted tells whether it answered OK.
    ''' </summary>
    Private Function Send(ByVal href As String, ByVal fields As String, Optional ByRef accepted As Boolean = False) As String
        Dim page As String
        SyncLock m_cookies
            Dim request As HttpWebRequest = CType(WebRequest.Create(m_forumUrl & href), HttpWebRequest)
            request.CookieContainer = m_cookies
            If fields IsNot Nothing Then
                Dim body As Byte() = Encoding.UTF8.GetBytes(fields & "&authenticity_token=" & Uri.EscapeDataString(m_authenticityToken))
                request.Method = "POST"
                request.ContentType = "application/x-www-form-urlencoded"
                Using stream As Stream = request.GetRequestStream()
                    stream.Write(body, 0, body.Length)
                End Using
            End If
            Dim response As HttpWebResponse
            Try
                response = CType(request.GetResponse(), HttpWebResponse)
            Catch ex As WebException When ex.Response IsNot Nothing
                response = CType(ex.Response, HttpWebResponse)
            End Try
            Using reader As New StreamReader(response.GetResponseStream())
                page = reader.ReadToEnd()
            End Using
            accepted = response.StatusCode = HttpStatusCode.OK
            response.Close()
        End SyncLock
        RaiseEvent ReturnedPageSource(Me, New ReturnedPageSourceEventArgs(page))
        Return page
    End Function
End Class
