''' <summary>
''' Screen P5.30: the landing screen of the travel impedance check, also opened for an unknown
''' resume key.
''' </summary>
Public Class P5_30

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_A.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30"
        f_exit = "p5_30"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
