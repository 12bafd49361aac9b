''' <summary>
''' Screen P5.30.4: the two 4x4 corners.
''' </summary>
Public Class P5_30_4

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_3.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_5.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_4"
        f_exit = "p5_30_3"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
