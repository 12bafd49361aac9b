''' <summary>
''' Sixth page of the household statistics report, after P6_61.
''' </summary>
Public Class P6_55

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_60.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_61.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_55"
        f_exit = "P6_61"
        Me.Close()
    End Sub

    Private Sub lblResiduals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblResiduals.Click
        P6_48.Show()
    End Sub

    Private Sub lblMAPE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMAPE.Click
        P6_49.Show()
    End Sub

    Private Sub lblMARMO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMARMO.Click
        P6_50.Show()
    End Sub
End Class
