''' <summary>
''' Screen P5.15: the first TIPU screen after IDEU (resume key "P1_11"). It leads to the DOPU re-
''' entry screen P4_28.
''' </summary>
Public Class P5_15

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P4_28.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_15"
        f_exit = "p5_15"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
