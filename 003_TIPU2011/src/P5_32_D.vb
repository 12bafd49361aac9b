''' <summary>
''' Screen P5.32-D: outcome of the impedance report when every entered value matches IMPD.TXT.
''' </summary>
Public Class P5_32_D

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_32.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_32_E.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_32_d"
        f_exit = "p5_32"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
