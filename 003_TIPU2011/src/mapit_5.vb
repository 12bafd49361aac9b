''' <summary>
''' Screen Map It 5: how MAP IT shows the GIS files.
''' </summary>
Public Class mapit_5

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_4.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_5_1.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_5"
        f_exit = "mapit_4"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
