''' <summary>
''' Pop-up of P6_53 on the household location determinants.
''' </summary>
Public Class P6_53A

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_53"
        f_exit = "P6_53"
        Me.Close()
    End Sub
End Class
