''' <summary>
''' Screen before MAP IT: the mapping consistency check of the data (mapit_13).
''' </summary>
Public Class P6_56

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_prior_screen = "P6_56"
        mapit_13.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_58.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_56"
        f_exit = "P6_56"
        Me.Close()
    End Sub
End Class
