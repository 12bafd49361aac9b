''' <summary>
''' Screen P5.30.1: begins the description of IMPD.TXT.
''' </summary>
Public Class P5_30_1

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_B.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_1A.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_1"
        f_exit = "p5_30_b"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
