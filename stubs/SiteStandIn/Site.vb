' Stand-in for the micro-blogging site that Pretweet signs in to, which can't be had here.
' Usage: mono SiteStandIn.exe PORT USERNAME PASSWORD
' It listens on 127.0.0.1:PORT and accepts the one account given. Pages: GET intent/session
' serves the login form with a fresh hidden authenticity token; POST intent/session signs in
' with username, password, remember_me and that token and sets a session cookie; POST
' status/update records a post of a signed-in session that carries its token; POST logout ends
' the signed-in session; GET / lists the posts. Refusals answer 403 with a page that says why.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public Class Site
    Private ReadOnly m_listener As New HttpListener
    Private ReadOnly m_username As String
    Private ReadOnly m_password As String
    ''' <summary>
    ''' Tokens served on the login page and not yet used to sign in.
    ''' </summary>
    Private ReadOnly m_freshTokens As New HashSet(Of String)
    ''' <summary>
    ''' Session cookie value to the token that the session signed in with.
    ''' </summary>
    Private ReadOnly m_sessions As New Dictionary(Of String, String)

    Public ReadOnly Property Posts As New List(Of String)

    Public Shared Sub Main(ByVal args As String())
        Dim site As New Site(CInt(args(0)), args(1), args(2))
        site.Start()
        Console.WriteLine("Site stand-in at http://127.0.0.1:" & args(0) & "/ for the account " & args(1))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub New(ByVal port As Integer, ByVal username As String, ByVal password As String)
        m_listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        m_username = username
        m_password = password
    End Sub

    Public Sub Start()
        m_listener.Start()
        Dim worker As New Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Serve()
        Do
            Answer(m_listener.GetContext())
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Dim fields As New Dictionary(Of String, String)
        Using reader As New StreamReader(request.InputStream)
            For Each pair As String In reader.ReadToEnd().Split("&"c)
                Dim parts As String() = pair.Split("="c)
                If parts.Length = 2 Then fields(WebUtility.UrlDecode(parts(0))) = WebUtility.UrlDecode(parts(1))
            Next
        End Using
        Dim field As Func(Of String, String) = Function(name) If(fields.ContainsKey(name), fields(name), "")
        Dim token As String = field("authenticity_token")
        Dim cookie As Cookie = request.Cookies("session")
        Dim session As String = If(cookie IsNot Nothing AndAlso m_sessions.ContainsKey(cookie.Value), cookie.Value, Nothing)
        Dim status As Integer = 200
        Dim body As String
        Select Case request.HttpMethod & " " & request.Url.AbsolutePath
            Case "GET /intent/session"
                Dim fresh As String = Guid.NewGuid().ToString("N")
                m_freshTokens.Add(fresh)
                body = "<form method=""post"" action=""/intent/session""><input type=""hidden"" name=""authenticity_token"" value=""" & fresh & """>" &
                    "<input name=""username""> <input type=""password"" name=""password""> <input type=""checkbox"" name=""remember_me"" value=""1""> <input type=""submit"" value=""Sign in""></form>"
            Case "POST /intent/session"
                If Not m_freshTokens.Remove(token) Then
                    status = 403
                    body = "Refused: the authenticity token is missing or stale."
                ElseIf field("username") <> m_username OrElse field("password") <> m_password Then
                    status = 403
                    body = "Refused: wrong username or password."
                Else
                    session = Guid.NewGuid().ToString("N")
                    m_sessions(session) = token
                    Dim sessionCookie As New Cookie("session", session, "/")
                    If field("remember_me") = "1" Then sessionCookie.Expires = Date.Now.AddDays(14)
                    context.Response.SetCookie(sessionCookie)
                    body = "Signed in as " & m_username & "." & PostList()
                End If
            Case "POST /status/update"
                If session Is Nothing OrElse m_sessions(session) <> token OrElse Not fields.ContainsKey("status") Then
                    status = 403
                    body = "Refused: not signed in, or the authenticity token is missing or stale."
                Else
                    Posts.Add(fields("status"))
                    Console.WriteLine("Posted: " & fields("status"))
                    body = "Posted." & PostList()
                End If
            Case "POST /logout"
                If session Is Nothing Then
                    status = 403
                    body = "Refused: not signed in."
                Else
                    m_sessions.Remove(session)
                    body = "Logged out."
                End If
            Case "GET /"
                body = PostList()
            Case Else
                status = 404
                body = "Not found."
        End Select
        Console.WriteLine(request.HttpMethod & " " & request.Url.AbsolutePath & ": " & status)
        Dim page As Byte() = Encoding.UTF8.GetBytes("<html><body>" & body & "</body></html>")
        context.Response.StatusCode = status
        context.Response.ContentType = "text/html; charset=utf-8"
        context.Response.OutputStream.Write(page, 0, page.Length)
        context.Response.Close()
    End Sub

    Private Function PostList() As String
        Dim list As New StringBuilder("<ol>")
        For Each post As String In Posts
            list.Append("<li>").Append(WebUtility.HtmlEncode(post)).Append("</li>")
        Next
        Return list.Append("</ol>").ToString()
    End Function
End Class
