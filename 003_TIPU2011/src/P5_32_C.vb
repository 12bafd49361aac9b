''' <summary>
''' Screen P5.32-C: outcome of the impedance report when an entered value differs from IMPD.TXT
''' (err_flag).
''' </summary>
Public Class P5_32_C

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_32.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_30_5.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_32_c"
        f_exit = "p5_32"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
