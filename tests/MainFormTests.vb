Imports System.Reflection

''' <summary>
''' Each test opens its own MainForm through Open and disposes it with Using, so no form is shared
''' between tests. The help window is a separate form, so the test that opens it closes it
''' explicitly.
''' </summary>
Public Class MainFormTests
    <Fact>
    Public Sub MainWindowOpensWithTheUnitAndOrderListsFilled()
        Using form As MainForm = Open()
            Assert.Equal({"Minutes", "Hours", "Days"}, Find(Of ComboBox)(form, "ComboBox1").Items.Cast(Of String)())
            Assert.Equal({"Sequentially", "Randomly"}, Find(Of ComboBox)(form, "ComboBox2").Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub HelpLabelOpensTheHelpWindow()
        Using form As MainForm = Open()
            Dim help As Label = Find(Of Label)(form, "Label6")
            ' Label has no PerformClick, so the protected OnClick is invoked through reflection to
            ' raise Click as a user's click would.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(help, {EventArgs.Empty})
            Dim window As frmHelp = Application.OpenForms.OfType(Of frmHelp)().Single()
            Assert.True(window.Visible)
            window.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AlwaysOnTopBoxSwitchesTopMost()
        Using form As MainForm = Open()
            Dim onTop As CheckBox = Find(Of CheckBox)(form, "CheckBox1")
            onTop.Checked = False
            Assert.False(form.TopMost)
            onTop.Checked = True
            Assert.True(form.TopMost)
        End Using
    End Sub
End Class
