''' <summary>
''' Asks which base year data have changed since the calibration: a change leads to a new calibration, no change to P6_1_1B.
''' </summary>
Public Class P6_1_1A

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If optNone.Checked Then
            P6_1_1B.Show()
        Else
            P6_2.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_1_1.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_1_1a"
        f_exit = "P6_1_1"
        Me.Close()
    End Sub

    Private Sub lblZonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblZonal.Click
        P6_1_1A1.Show()
    End Sub

    Private Sub lblRegional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRegional.Click
        P6_1_1B_1.Show()
    End Sub

    Private Sub lblImpedance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblImpedance.Click
        P6_1_1C1.Show()
    End Sub
End Class
