''' <summary>
''' Screen P4.28: DOPU re-entry (resume keys "P4_24" and "p4_28", written before the DATAPREP
''' workbook opens).
''' </summary>
Public Class P4_28

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_15.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P4_29.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p4_28"
        f_exit = "p5_15"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
