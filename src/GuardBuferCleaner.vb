''' <summary>
''' Keeps the clipboard cleared on a schedule and shows whether it holds data. One fast timer polls
''' the clipboard and updates the status label. A second timer clears it at the interval chosen in
''' the combo box, and the button clears it at once. Minimizing hides the form, and double-clicking
''' the tray icon brings it back.
''' </summary>
Public Class GuardBuferCleaner
    Private Sub NotifyIconGuardBuferCleaner_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIconGuardBuferCleaner.DoubleClick
        ' Show must come first because the minimized form was hidden, and restoring the state
        ' alone would leave it invisible.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub GuardBuferCleaner_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        If (Me.WindowState = FormWindowState.Minimized) Then Me.Hide()
    End Sub

    Private Sub iBuferCleanerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The order of these items must match the index-to-interval mapping in
        ' ComboBoxTime_SelectedIndexChanged.
        ComboBoxTime.Items.Clear()
        ComboBoxTime.Items.Add("1 минуту")
        ComboBoxTime.Items.Add("3 минуты")
        ComboBoxTime.Items.Add("5 минут")
        ComboBoxTime.Items.Add("10 минут")
        ComboBoxTime.Items.Add("30 минут")
        ' Moving the selection from none to the first item raises SelectedIndexChanged, and that
        ' handler is what starts TimerClean.
        ComboBoxTime.SelectedIndex = 0
        TimerClean.Interval = 60000
        ' Polls every 10 ms so the status label follows clipboard changes made by other programs
        ' almost at once.
        TimerBuf.Interval = 10
        TimerBuf.Start()
    End Sub

    Private Sub ButtonClean_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClean.Click
        Try
            Clipboard.Clear()
        Catch ex As System.Runtime.InteropServices.ExternalException
            ' Another application holds the clipboard open; the status line still shows it occupied.
        End Try
    End Sub

    Private Sub TimerBuf_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBuf.Tick
        Try
            ' Reports empty only when none of these four formats is present, so data in any other
            ' format also shows as empty.
            If (Not Clipboard.ContainsText And Not Clipboard.ContainsFileDropList And Not Clipboard.ContainsImage And Not Clipboard.ContainsAudio) Then
                LabelText2.Text = "Буфер обмена пуст!"
            Else
                LabelText2.Text = "Буфер обмена занят!"
            End If
        Catch ex As System.Runtime.InteropServices.ExternalException
            ' Another application holds the clipboard open; the next tick reads it again.
        End Try
        TimerBuf.Start()
    End Sub

    Private Sub TimerClean_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClean.Tick
        Try
            Clipboard.Clear()
        Catch ex As System.Runtime.InteropServices.ExternalException
            ' Another application holds the clipboard open; the next tick clears it.
        End Try
        TimerClean.Start()
    End Sub

    Private Sub ComboBoxTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTime.SelectedIndexChanged
        ' Each index maps to minutes times 60000 ms; for example, index 3 gives 10 × 60000 =
        ' 600000. Any other index keeps the previous interval.
        If (ComboBoxTime.SelectedIndex = 0) Then
            TimerClean.Interval = 60000
        ElseIf (ComboBoxTime.SelectedIndex = 1) Then
            TimerClean.Interval = 180000
        ElseIf (ComboBoxTime.SelectedIndex = 2) Then
            TimerClean.Interval = 300000
        ElseIf (ComboBoxTime.SelectedIndex = 3) Then
            TimerClean.Interval = 600000
        ElseIf (ComboBoxTime.SelectedIndex = 4) Then
            TimerClean.Interval = 1800000
        End If
        TimerClean.Start()
    End Sub

    Private Sub ButtonAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbout.Click
        About.Show()
    End Sub

    Private Sub ButtonDonate_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDonate.Click
        System.Diagnostics.Process.Start(New ProcessStartInfo("https://money.yandex.ru/embed/donate.xml?account=YOUR_WALLET_ID&quickpay=donate&payment-type-choice=on&mobile-payment-type-choice=on&default-sum=50&targets=Благодарность+автору&target-visibility=on&project-name=Программа+для+очистки+буфера+обмена+iBuferCleaner&project-site=&button-text=05&successURL=") With {.UseShellExecute = True})
    End Sub
End Class
