Public Class P7_22

    Private Sub P7_22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblYear.Text = "IMPD" & Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".TXT"
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_22"
        f_exit = "P7_14"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_21.Show()
        Me.Close()
    End Sub

End Class
