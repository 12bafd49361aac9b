''' <summary>
''' Screen Map It 6: begins the questions about the highlighted zones.
''' </summary>
Public Class mapit_6

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_5_1.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_7.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_6"
        f_exit = "mapit_5_1"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
