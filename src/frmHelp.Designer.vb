<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HelpTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'HelpTextBox
        '
        Me.HelpTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpTextBox.Multiline = True
        Me.HelpTextBox.Name = "HelpTextBox"
        Me.HelpTextBox.ReadOnly = True
        Me.HelpTextBox.Text = "Enter your Twitter username and password first." & vbCrLf & vbCrLf & _
            "1. Load your tweets: choose a text file; each line is one tweet." & vbCrLf & vbCrLf & _
            "2. Post a new tweet every: enter a number and choose Minutes, Hours or Days." & vbCrLf & vbCrLf & _
            "3. Stop posting tweets after: enter how many tweets to post; PreTweet logs out and closes after the last one." & vbCrLf & vbCrLf & _
            "4. Any particular order?: post the lines Sequentially or Randomly." & vbCrLf & vbCrLf & _
            "5. Start your tweet schedule: Begin Tweeting signs in and posts the first tweet a second later; Logout and Stop Tweeting ends the schedule." & vbCrLf & vbCrLf & _
            "Each tweet ends with the time it was posted, and a tweet over 140 characters is cut to 140."
        '
        'frmHelp
        '
        Me.ClientSize = New System.Drawing.Size(300, 300)
        Me.Controls.Add(Me.HelpTextBox)
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PreTweet Help"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpTextBox As System.Windows.Forms.TextBox
End Class
