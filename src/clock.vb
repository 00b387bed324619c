Public Class clock
    'Show the time at once, then the timer keeps it current
    Private Sub clock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTime.Text = Now.ToLongTimeString
    End Sub
    Private Sub ClockTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockTimer.Tick
        lblTime.Text = Now.ToLongTimeString
    End Sub
End Class
