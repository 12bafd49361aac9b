''' <summary>
''' Options screen of a model that has already been calibrated: view the results, recalibrate or leave MCPU.
''' </summary>
Public Class P6_1_1

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        option_calib_view_flag = optView.Checked
        option_calib_rerun_flag = optRerun.Checked
        option_calib_exit_flag = optExit.Checked
        If option_calib_view_flag Then
            P6_43.Show()
        ElseIf option_calib_rerun_flag Then
            P6_1_1A.Show()
        Else
            f_back = "P6_1_1"
            f_exit = "P6_1_1"
            P6_E.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_1_1"
        f_exit = "P6_1_1"
        Me.Close()
    End Sub
End Class
