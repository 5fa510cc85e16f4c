''' <summary>
''' Raises Notifies with the outcome of each PostData request; MainForm shows it in the status bar.
''' </summary>
Public Class NotifierHandler
    Public Event Notifies(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub Notify(ByVal message As String)
        RaiseEvent Notifies(Me, New NotifierEventArgs(message))
    End Sub
End Class
