''' <summary>
''' Screen P4.29: introduces the data consistency check that P5_1 and P4_30 begin.
''' </summary>
Public Class P4_29

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P4_28.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_1.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p4_29"
        f_exit = "p4_28"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
