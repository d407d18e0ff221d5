''' <summary>
''' Drives the GuardBuferCleaner form through its controls and checks the interval list, the timers,
''' clipboard clearing, tray hiding and the About window. Each test shows a fresh form and disposes
''' it when its Using block ends. Effects that come from timer ticks are awaited with PumpUntil,
''' which pumps messages so the timers can run.
''' </summary>
Public Class GuardBuferCleanerTests

    ' Pumps the form's messages, so that its timers tick, until the condition holds or 5 s pass.
    Private Shared Function PumpUntil(condition As Func(Of Boolean)) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(5)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        ' Checks once more after the loop, so a condition that became true right at the deadline
        ' still passes.
        Return condition()
    End Function

    ''' <summary>
    ''' Shows the form so its startup code has run, with both timers enabled, before a test inspects
    ''' it.
    ''' </summary>
    Private Shared Function ShownForm() As GuardBuferCleaner
        Dim form As New GuardBuferCleaner()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartListsIntervalsAndRunsBothTimers()
        Using form = ShownForm()
            Assert.Equal({"1 минуту", "3 минуты", "5 минут", "10 минут", "30 минут"}, form.ComboBoxTime.Items.Cast(Of String)())
            Assert.Equal(0, form.ComboBoxTime.SelectedIndex)
            Assert.True(form.TimerBuf.Enabled)
            Assert.True(form.TimerClean.Enabled)
            ' 60000 ms is one minute, which matches the entry selected at index 0.
            Assert.Equal(60000, form.TimerClean.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAnIntervalSetsTheCleanTimer()
        Using form = ShownForm()
            form.ComboBoxTime.SelectedIndex = 3
            ' Index 3 is the ten-minute entry: 10 × 60000 = 600000 ms.
            Assert.Equal(600000, form.TimerClean.Interval)
            Assert.True(form.TimerClean.Enabled)
            form.ComboBoxTime.SelectedIndex = 4
            ' Index 4 is thirty minutes: 30 × 60000 = 1800000 ms.
            Assert.Equal(1800000, form.TimerClean.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub CleanButtonClearsTheClipboard()
        Using form = ShownForm()
            Clipboard.SetText("secret")
            form.ButtonClean.PerformClick()
            Assert.False(Clipboard.ContainsText())
        End Using
    End Sub

    <Fact>
    Public Sub StatusLabelFollowsTheClipboard()
        Using form = ShownForm()
            Clipboard.SetText("secret")
            ' The label is expected to change on a timer tick rather than at once, so the test
            ' pumps messages while it waits.
            Assert.True(PumpUntil(Function() form.LabelText2.Text = "Буфер обмена занят!"))
            Clipboard.Clear()
            Assert.True(PumpUntil(Function() form.LabelText2.Text = "Буфер обмена пуст!"))
        End Using
    End Sub

    <Fact>
    Public Sub CleanTimerClearsTheClipboard()
        Using form = ShownForm()
            ' Cuts the cleaning interval to 50 ms so that a tick comes well within the 5 s wait.
            form.TimerClean.Interval = 50
            Clipboard.SetText("secret")
            Assert.True(PumpUntil(Function() Not Clipboard.ContainsText()))
        End Using
    End Sub

    <Fact>
    Public Sub MinimisingHidesAndTrayDoubleClickRestores()
        Using form = ShownForm()
            form.WindowState = FormWindowState.Minimized
            Assert.True(PumpUntil(Function() Not form.Visible))
            ' Under Mono the first double-click only de-iconifies the hidden window (its Show still
            ' sees Minimized and hides it again); the second, once the window manager has answered,
            ' shows it.
            Dim doubleClick = GetType(NotifyIcon).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            doubleClick.Invoke(form.NotifyIconGuardBuferCleaner, {EventArgs.Empty})
            Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Normal))
            doubleClick.Invoke(form.NotifyIconGuardBuferCleaner, {EventArgs.Empty})
            ' There is no pumping here, so the second double-click must show the window at once.
            Assert.True(form.Visible)
            Assert.Equal(FormWindowState.Normal, form.WindowState)
        End Using
    End Sub

    <Fact>
    Public Sub InfoButtonOpensAboutAgainAfterItIsClosed()
        Using form = ShownForm()
            form.ButtonAbout.PerformClick()
            ' Single also fails if the click opened no About window or more than one.
            Dim about = Application.OpenForms.OfType(Of About)().Single()
            about.Close()
            Assert.Empty(Application.OpenForms.OfType(Of About)())
            form.ButtonAbout.PerformClick()
            ' After the first window is closed, a second click must open a new About window.
            Assert.Single(Application.OpenForms.OfType(Of About)())
        End Using
    End Sub
End Class
