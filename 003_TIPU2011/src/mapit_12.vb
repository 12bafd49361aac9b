''' <summary>
''' Screen Map It 12: household mapping error (mapit_9 answered No). Next goes on to the travel
''' impedance screens.
''' </summary>
Public Class mapit_12

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_9.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_12"
        f_exit = "mapit_9"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
