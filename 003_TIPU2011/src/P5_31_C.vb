''' <summary>
''' Screen P5.31-C: what the impedance summary report shows.
''' </summary>
Public Class P5_31_C

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_31.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_32.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_31_c"
        f_exit = "p5_31"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
