Namespace My
    ''' <summary>
    ''' MainForm is the startup form, and the user settings are saved when the application shuts
    ''' down.
    ''' </summary>
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Pretweet.MainForm
        End Sub

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown
            MySettings.Default.Save()
        End Sub
    End Class
End Namespace
