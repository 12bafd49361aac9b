''' <summary>
''' Data review screen of MAP IT, before the mapping consistency check (mapit_13).
''' </summary>
Public Class mapit_6_mcpu

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_13.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Mapit_5_mcpu.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "mapit_6"
        f_exit = "mapit_5"
        Me.Close()
    End Sub
End Class
