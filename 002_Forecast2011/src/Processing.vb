''' <summary>
''' Progress form shown while a forecast runs: on load it applies the shared background settings,
''' labels the marquee with the year for the current run and period, then starts Timer1.
''' </summary>
Public Class Processing

    Private Sub Processing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.WindowState = FormWindowState.Normal

        ' forecast_processing picks column 1 to 6 of array_Forecast_Years in row iFcst_run, so a
        ' value of 3 shows the entry at (iFcst_run, 3) as an integer; any other value leaves the
        ' label text unchanged.
        Select Case forecast_processing
            Case 1
                lblMarquee.Text = "Processing Forecast Time Period: " & CInt(array_Forecast_Years(iFcst_run, 1))
            Case 2
                lblMarquee.Text = "Processing Forecast Time Period: " & CInt(array_Forecast_Years(iFcst_run, 2))
            Case 3
                lblMarquee.Text = "Processing Forecast Time Period: " & CInt(array_Forecast_Years(iFcst_run, 3))
            Case 4
                lblMarquee.Text = "Processing Forecast Time Period: " & CInt(array_Forecast_Years(iFcst_run, 4))
            Case 5
                lblMarquee.Text = "Processing Forecast Time Period: " & CInt(array_Forecast_Years(iFcst_run, 5))
            Case 6
                lblMarquee.Text = "Processing Forecast Time Period: " & CInt(array_Forecast_Years(iFcst_run, 6))
        End Select
        Timer1.Enabled = True

    End Sub

    Private Sub Processing_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means this instance cannot be shown again, so each run needs a new
        ' form.
        Me.Dispose()
    End Sub

End Class
