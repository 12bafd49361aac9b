Public Class P7_4

    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        Dim p As Short
        Dim fyear As Short
        On Error GoTo ErrorHandler

        For p = 1 To run_type_fy(iFcst_run)
            fyear = array_Forecast_Years(iFcst_run, p)
            create_forecast_emp_crd(fyear, p)
        Next p

        P7_7.Show()
        Me.Close()
        Exit Sub

        ErrorHandler:
        MsgBox("Error! TELUM was unable to write the employment model input file for " & fyear & ".", MsgBoxStyle.OkOnly, "Troubleshoot")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_4"
        f_exit = "P7_4"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_3.Show()
        Me.Close()
    End Sub

End Class
