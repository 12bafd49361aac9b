''' <summary>
''' First page of the employment statistics report (from P6_43).
''' </summary>
Public Class P6_40

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_42.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_43.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_40"
        f_exit = "P6_43"
        Me.Close()
    End Sub

    Private Sub lblBW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBW.Click
        P6_41.Show()
    End Sub
End Class
