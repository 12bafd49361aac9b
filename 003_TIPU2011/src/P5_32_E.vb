''' <summary>
''' Screen P5.32-E: the impedance check is complete.
''' </summary>
Public Class P5_32_E

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_32_D.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_33.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_32_e"
        f_exit = "p5_32_d"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
