''' <summary>
''' Shows a status message in the status bar's label. Called from worker threads too, so it
''' re-invokes itself on the UI thread as MainForm.ReturnedPageSource does.
''' </summary>
Public Class MessageDisplay
    Public Sub Display(ByVal status As StatusStrip, ByVal statusLabel As ToolStripStatusLabel, ByVal message As String)
        If status.InvokeRequired Then
            status.Invoke(New Action(Of StatusStrip, ToolStripStatusLabel, String)(AddressOf Display), status, statusLabel, message)
            Return
        End If
        statusLabel.Text = message
    End Sub
End Class
