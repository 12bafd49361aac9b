Public Class P7_45

    Private Sub P7_45_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadForm()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_45"
        f_exit = "P7_30_4"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_30_4.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P7_30_2.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sums the forecast of period loop_num of run nrun (the _2nd totals) and of the period before
    ''' it (the _1st totals; period 1 is compared with the base year by P7_30_2).
    ''' </summary>
    Private Sub LoadForm()
        Dim out_db As DAO.Database
        lblForcstPd.Text = run_type(nrun) & ":  " & strForecast(loop_num)
        out_db = DBDE.OpenDatabase(app_path & "\TELUM_SYS\" & run_type(nrun) & "_FORCST_OUT.mdb")
        If loop_num > 1 Then
            ReadTotals(out_db, array_Forecast_Years(nrun, loop_num - 1), empfcst_totemp_1st, drmfcst_tothh_1st, drmfcst_totpop_1st, drmfcst_developed_1st, drmfcst_vacant_1st)
        End If
        ReadTotals(out_db, array_Forecast_Years(nrun, loop_num), empfcst_totemp_2nd, drmfcst_tothh_2nd, drmfcst_totpop_2nd, drmfcst_developed_2nd, drmfcst_vacant_2nd)
        out_db.Close()
        lblTotHH.Text = Format(drmfcst_tothh_2nd, "#,##0")
        lblTotEmp.Text = Format(empfcst_totemp_2nd, "#,##0")
        lblTotPop.Text = Format(drmfcst_totpop_2nd, "#,##0")
        lblDeveloped.Text = Format(drmfcst_developed_2nd, "#,##0.0")
        lblVacant.Text = Format(drmfcst_vacant_2nd, "#,##0.0")
    End Sub

    ''' <summary>
    ''' Developed land is residential, commercial, basic and streets, as devtot of the base year.
    ''' </summary>
    Private Sub ReadTotals(ByVal out_db As DAO.Database, ByVal fyear As Short, ByRef totemp_fy As Single, ByRef tothh_fy As Single, ByRef totpop_fy As Single, ByRef developed_fy As Single, ByRef vacant_fy As Single)
        Dim rs As DAO.Recordset
        totemp_fy = 0
        tothh_fy = 0
        totpop_fy = 0
        developed_fy = 0
        vacant_fy = 0
        rs = out_db.OpenRecordset("EMP_" & fyear & "_" & run_type(nrun), DAO.RecordsetTypeEnum.dbOpenDynaset)
        Do While Not rs.EOF
            totemp_fy = totemp_fy + rs.Fields("TOT_EMP").Value
            rs.MoveNext()
        Loop
        rs.Close()
        rs = out_db.OpenRecordset("HH_" & fyear & "_" & run_type(nrun), DAO.RecordsetTypeEnum.dbOpenDynaset)
        Do While Not rs.EOF
            tothh_fy = tothh_fy + rs.Fields("Total_HHs").Value
            totpop_fy = totpop_fy + rs.Fields("Total_Popn").Value
            developed_fy = developed_fy + rs.Fields("Residential").Value + rs.Fields("Commercial").Value + rs.Fields("Basic").Value + rs.Fields("Streets").Value
            vacant_fy = vacant_fy + rs.Fields("Vacant").Value
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

End Class
