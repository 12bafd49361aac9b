''' <summary>
''' Screen Map It 10: mapping error, when the largest zone was not highlighted (mapit_7 answered
''' No).
''' </summary>
Public Class Mapit_10

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_7.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_8.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_10"
        f_exit = "mapit_7"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
