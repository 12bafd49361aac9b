''' <summary>
''' Screen P5.1: the screen before the data check report P4_30. Main shows it when Data Check.prn
''' cannot be read.
''' </summary>
Public Class P5_1

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P4_29.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P4_30.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_1"
        f_exit = "p5_1"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
