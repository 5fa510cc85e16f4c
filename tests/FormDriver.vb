Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports SiteStandIn

' The forms share one message loop on the test thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives MainForm as a user does: finds its controls by name, types, clicks, answers the windows
''' that a click opens and pumps messages while waiting for an outcome.
''' </summary>
Friend Module FormDriver
    Friend Function Open() As MainForm
        Dim form As New MainForm()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Friend Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    Friend Sub Click(ByVal form As Form, ByVal name As String)
        Find(Of Button)(form, name).PerformClick()
    End Sub

    Friend Function Status(ByVal form As Form) As String
        Return Find(Of StatusStrip)(form, "Status").Items("StatusLabel").Text
    End Function

    Friend Function Preview(ByVal form As Form) As String
        Return Find(Of RichTextBox)(form, "TweetMessageRichText1").Text.TrimEnd()
    End Function

    ''' <summary>
    ''' Runs the form's own Timer1 handler once, as the interval timer does.
    ''' </summary>
    Friend Sub TickInterval(ByVal form As MainForm)
        GetType(MainForm).GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Clicks, and hands the window that the click opens over the form (a file dialog or a message
    ''' box) to answer, which must close it.
    ''' </summary>
    Friend Sub ClickAndAnswer(ByVal form As Form, ByVal name As String, ByVal answer As Action(Of Form))
        Using watcher As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler watcher.Tick, Sub()
                                         Dim opened As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                                         If opened IsNot Nothing Then
                                             watcher.Stop()
                                             answer(opened)
                                         End If
                                     End Sub
            watcher.Start()
            Click(form, name)
        End Using
    End Sub

    ''' <summary>
    ''' Loads the lines through Load Tweets, typing the file's path into the file dialog.
    ''' </summary>
    Friend Sub LoadTweets(ByVal form As Form, ByVal ParamArray lines As String())
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllLines(path, lines)
        ClickAndAnswer(form, "cmdOpen", Sub(dialog)
                                            Dim controls As IEnumerable(Of Control) = dialog.Controls.Cast(Of Control)()
                                            controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                            controls.OfType(Of Button)().First(Function(button) button.Text.Contains("Open")).PerformClick()
                                        End Sub)
    End Sub

    Friend Sub EnterAccount(ByVal form As Form, ByVal password As String)
        Find(Of TextBox)(form, "UsernameTextBox").Text = "pretweeter"
        Find(Of TextBox)(form, "PasswordTextBox").Text = password
    End Sub

    ''' <summary>
    ''' Starts the site's stand-in on a free local port for the account "pretweeter" with the
    ''' password "secret", and points the form at it.
    ''' </summary>
    Friend Function StartSite(ByVal form As Form) As Site
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim site As New Site(port, "pretweeter", "secret")
        site.Start()
        Find(Of TextBox)(form, "TwitterForumUrlTextBox").Text = "http://127.0.0.1:" & port & "/"
        Return site
    End Function

    Friend Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(15)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function
End Module
