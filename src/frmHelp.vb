''' <summary>
''' Tells how to use the main form's five numbered steps; MainForm's Help label shows it.
''' </summary>
Public Class frmHelp
End Class
