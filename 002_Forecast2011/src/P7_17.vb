Public Class P7_17

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_17"
        f_exit = "P7_14"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_16.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The check starts at the first forecast year; P7_21 then saves the original IMPD files once.
        loop_num = 1
        flag_impd_orig = True
        P7_18_1.Show()
        Me.Close()
    End Sub

End Class
