Public Class frmStartup

    Private Sub frmStartupForecast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        ' Runs to completion before the timer starts.
        Call Main()
        Me.Opacity = 0 'To make the form not visible
        ' Interval is left at the default 100 ms, so Tick fires shortly after Load and hides the
        ' form once.
        Me.Timer1.Enabled = True
        Exit Sub
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity = 1 'Adding these two lines helps to end the timer event as timer1.enabled=false doesnt works 
        Me.Hide()
        Me.Timer1.Stop()
    End Sub

End Class
