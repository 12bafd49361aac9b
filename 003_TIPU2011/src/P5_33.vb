''' <summary>
''' Screen P5.33: what follows TIPU.
''' </summary>
Public Class P5_33

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_32_E.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_34.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_33"
        f_exit = "p5_32_e"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
