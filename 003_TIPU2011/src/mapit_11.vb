''' <summary>
''' Screen Map It 11: employment mapping error (mapit_8 answered No).
''' </summary>
Public Class mapit_11

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_8.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_9.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_11"
        f_exit = "mapit_8"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
