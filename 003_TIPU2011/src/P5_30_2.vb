''' <summary>
''' Screen P5.30.2: smallest and largest impedance.
''' </summary>
Public Class P5_30_2

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_1F.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_3.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_2"
        f_exit = "p5_30_1f"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
