Imports System.Threading

''' <summary>
''' Picking the next line and checking the schedule's numbers. GetFormValuesButton is disabled so
''' that the interval handler picks lines without signing in.
''' </summary>
Public Class SchedulingTests
    <Fact>
    Public Sub NextLineIsPickedFromTheLoadedLinesOnly()
        Using form As MainForm = Open()
            EnterAccount(form, "secret")
            Find(Of Button)(form, "GetFormValuesButton").Enabled = False
            Dim order As ComboBox = Find(Of ComboBox)(form, "ComboBox2")
            order.Text = "Randomly"
            LoadTweets(form, "one")
            ' With a single loaded line, random order has only that line to pick.
            Assert.Equal("one", Preview(form))

            order.Text = "Sequentially"
            LoadTweets(form, "two", "three")
            ' The expected picks show the second load added to the first, giving one, two, three.
            ' The preview keeps its earlier pick, and four sequential ticks step on from it,
            ' wrapping after the last line.
            Dim picked As New List(Of String) From {Preview(form)}
            For tick As Integer = 1 To 4
                TickInterval(form)
                picked.Add(Preview(form))
            Next
            Assert.Equal({"one", "two", "three", "one", "two"}, picked)

            order.Text = "Randomly"
            Dim drawn As New HashSet(Of String)
            ' If each draw is uniform, the chance that sixty draws over three lines miss one of
            ' them is below 3 × (2/3)^60, about 8e-11. So the set should hold every loaded line
            ' and nothing more.
            For tick As Integer = 1 To 60
                TickInterval(form)
                drawn.Add(Preview(form))
                ' Each tick seeds a new Random from the clock.
                Thread.Sleep(20)
            Next
            Assert.Equal({"one", "three", "two"}, drawn.OrderBy(Function(line) line))
        End Using
    End Sub

    <Fact>
    Public Sub StopCountMustBeAPositiveNumberAndTheIntervalFitTimer1()
        Using form As MainForm = Open()
            EnterAccount(form, "secret")
            Find(Of Button)(form, "GetFormValuesButton").Enabled = False
            Dim interval As TextBox = Find(Of TextBox)(form, "txtInterval")
            Dim stopCount As TextBox = Find(Of TextBox)(form, "txtStop")
            ' For both zero and a non-number, the message box is closed, and the stop box is
            ' expected to be cleared with Begin Tweeting left enabled.
            For Each refused As String In {"0", "abc"}
                interval.Text = "1"
                stopCount.Text = refused
                ClickAndAnswer(form, "cmdTweet", Sub(box) box.Close())
                Assert.Equal("", stopCount.Text)
                Assert.True(Find(Of Button)(form, "cmdTweet").Enabled)
            Next

            ' 25 days is more milliseconds than an Integer holds.
            Find(Of ComboBox)(form, "ComboBox1").Text = "Days"
            ' 25 × 86,400,000 ms is 2,160,000,000, above Integer.MaxValue 2,147,483,647, while 24
            ' days, 2,073,600,000 ms, would still fit.
            interval.Text = "25"
            stopCount.Text = "3"
            ClickAndAnswer(form, "cmdTweet", Sub(box) box.Close())
            Assert.Equal("", interval.Text)
            Assert.True(Find(Of Button)(form, "cmdTweet").Enabled)
        End Using
    End Sub
End Class
