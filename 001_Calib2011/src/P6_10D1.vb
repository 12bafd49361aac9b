''' <summary>
''' Step before LANCON: LANCON runs in Microsoft Excel with its Analysis ToolPak.
''' </summary>
Public Class P6_10D1

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_10C.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_10_1.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_10d1"
        f_exit = "P6_10_1"
        Me.Close()
    End Sub

    Private Sub lblToolPak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblToolPak.Click
        P6_10D2.Show()
        Me.Close()
    End Sub
End Class
