''' <summary>
''' Screen P5.30.1A: one line per pair of zones.
''' </summary>
Public Class P5_30_1A

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_1.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_1B.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_1a"
        f_exit = "p5_30_1"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
