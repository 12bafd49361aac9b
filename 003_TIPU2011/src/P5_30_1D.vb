''' <summary>
''' Screen P5.30.1D: the order of the lines.
''' </summary>
Public Class P5_30_1D

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_1C.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_1E.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_1d"
        f_exit = "p5_30_1c"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
