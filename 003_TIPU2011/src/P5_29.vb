''' <summary>
''' Screen P5.29: start of a new base year IMPD.TXT (resume key "p5_29", written by the forecasting
''' unit before it starts TIPU).
''' </summary>
Public Class P5_29

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_29"
        f_exit = "p5_29"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
