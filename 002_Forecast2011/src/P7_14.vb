Public Class P7_14

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_14"
        f_exit = "P7_14"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If prior_screen = "P7_8_3" Then
            P7_8_3.Show()
        Else
            P7_13.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P7_15.Show()
        Me.Close()
    End Sub

End Class
