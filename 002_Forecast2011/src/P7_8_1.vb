Public Class P7_8_1

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_8_1"
        f_exit = "P7_8_1"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_30_4.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' P7_8_3 reads these flags to offer the changes each kind of run allows.
        option_forecast_new_flag = radNew.Checked
        option_forecast_rerun_flag = radRerun.Checked
        If radNew.Checked Then
            P7_8_1B.Show()
        Else
            P7_8_1A.Show()
        End If
        Me.Close()
    End Sub

End Class
