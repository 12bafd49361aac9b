''' <summary>
''' Screen Map It 5.1: what MAP IT highlights.
''' </summary>
Public Class mapit_5_1

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_5.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_6.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_5_1"
        f_exit = "mapit_5"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
