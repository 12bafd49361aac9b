''' <summary>
''' Third page of the employment statistics report.
''' </summary>
Public Class P6_45

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_47.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_42.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_45"
        f_exit = "P6_42"
        Me.Close()
    End Sub

    Private Sub lblElasticities_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblElasticities.Click
        P6_46.Show()
    End Sub
End Class
