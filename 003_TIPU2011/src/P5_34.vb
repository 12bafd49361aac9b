''' <summary>
''' Screen P5.34: the last TIPU screen; Exit leads to the exit screen P5_E.
''' </summary>
Public Class P5_34

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_33.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_34"
        f_exit = "p5_33"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
