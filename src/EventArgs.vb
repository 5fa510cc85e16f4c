''' <summary>
''' Carries the authenticity token read from the login page to MainForm.AuthenticityToken.
''' </summary>
Public Class AuthenticityTokenEventArgs
    Inherits EventArgs

    Public ReadOnly Property AuthenticityTokenValue As String

    Public Sub New(ByVal authenticityTokenValue As String)
        Me.AuthenticityTokenValue = authenticityTokenValue
    End Sub
End Class

''' <summary>
''' Carries the source of a page that the site returned to MainForm.ReturnedPageSource.
''' </summary>
Public Class ReturnedPageSourceEventArgs
    Inherits EventArgs

    Public ReadOnly Property ReturnedPageSourceValue As String

    Public Sub New(ByVal returnedPageSourceValue As String)
        Me.ReturnedPageSourceValue = returnedPageSourceValue
    End Sub
End Class

''' <summary>
''' Carries a status message to MainForm.Notifier.
''' </summary>
Public Class NotifierEventArgs
    Inherits EventArgs

    Public ReadOnly Property NotifierValue As String

    Public Sub New(ByVal notifierValue As String)
        Me.NotifierValue = notifierValue
    End Sub
End Class
