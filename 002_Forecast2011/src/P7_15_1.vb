Public Class P7_15_1

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_15_1"
        f_exit = "P7_14"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_15.Show()
        Me.Close()
    End Sub

End Class
