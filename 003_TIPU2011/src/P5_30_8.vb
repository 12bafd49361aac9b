''' <summary>
''' Screen P5.30.8: follows the bottom 4x4 entry P5_30_7. Next saves the entered impedance values to
''' settings2.txt (create_settings2) and opens the histogram P5_32A.
''' </summary>
Public Class P5_30_8

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_7.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Saves the entries of P5_30_5 to P5_30_7 to settings2.txt, which read_settings2 reads at
        ' the next start.
        create_settings2()
        P5_32A.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_8"
        f_exit = "p5_30_7"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
