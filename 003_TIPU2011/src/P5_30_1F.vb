''' <summary>
''' Screen P5.30.1F: the values to read from the file.
''' </summary>
Public Class P5_30_1F

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_1E.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_2.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_1f"
        f_exit = "p5_30_1e"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
