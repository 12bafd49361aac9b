''' <summary>
''' Data review screen of MAP IT.
''' </summary>
Public Class Mapit_5_mcpu

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_6_mcpu.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_56.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "mapit_5"
        f_exit = "P6_56"
        Me.Close()
    End Sub
End Class
