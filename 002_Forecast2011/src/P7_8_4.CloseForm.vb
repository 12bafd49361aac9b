' Saves the projection figures shown on this form back into the shared projections recordset, then
' reloads the forecast-input database so that other screens see the new values. CloseForm walks
' the recordset one row per time period and copies a forecast box and a column of report boxes
' into fields F1 to F11. It then closes the database, refreshes the file through a late-bound
' Access application, and reopens the database and its ten recordsets into the same shared
' variables. The remaining handlers swap each navigation button's background image between its on
' and off pictures as the pointer enters and leaves.
Partial Public Class P7_8_4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The buttons are declared WithEvents so the hover handlers below can attach to them through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button

    ''' <summary>
    ''' Does nothing when skip_unload is True. Otherwise it writes the rows and closes projections
    ''' before the database handle is closed and reopened, so the saved values are in the file that
    ''' gets reloaded.
    ''' </summary>
    Private Sub CloseForm()
        If skip_unload = False Then
            '---Save data.
            With projections
                ' Positions on the third record. MoveFirst lands on the first row and Move(2)
                ' steps two rows forward, so period one writes to row three, period two to row
                ' four, and so on up to row eight.
                .MoveFirst()
                .Move(2)
                ' Each row follows the DAO order of Edit, then assign, then Update. Assigning a
                ' field without Edit raises an error, and moving away without Update discards the
                ' row's changes.
                .Edit()
                ' For period index p (0 to 5), the row gets txtFcst(p) in F1, then txtReport(9+p),
                ' (15+p) through (57+p) in F3 to F11 (a step of six per field), and
                ' txtReport(63+p) in F2. Here p is 0.
                .Fields("F1").Value = txtFcst(0).Text
                .Fields("F3").Value = txtReport(9).Text
                .Fields("F4").Value = txtReport(15).Text
                .Fields("F5").Value = txtReport(21).Text
                .Fields("F6").Value = txtReport(27).Text
                .Fields("F7").Value = txtReport(33).Text
                .Fields("F8").Value = txtReport(39).Text
                .Fields("F9").Value = txtReport(45).Text
                .Fields("F10").Value = txtReport(51).Text
                .Fields("F11").Value = txtReport(57).Text
                .Fields("F2").Value = txtReport(63).Text
                .Update()
                ' Each further period is nested under a time_pds test, so time_pds sets how many
                ' rows are written, capped at six. For time_pds = 3, rows three, four and five are
                ' saved, and the last of them uses txtReport(11), 17, 23 and so on up to 59, plus
                ' 65. A time_pds of 0 or 1 still writes the first row.
                If time_pds > 1 Then
                    ' MoveNext advances to the next period's row without an EOF check, so the
                    ' recordset must hold enough rows after the third for time_pds periods.
                    .MoveNext()
                    .Edit()
                    .Fields("F1").Value = txtFcst(1).Text
                    .Fields("F3").Value = txtReport(10).Text
                    .Fields("F4").Value = txtReport(16).Text
                    .Fields("F5").Value = txtReport(22).Text
                    .Fields("F6").Value = txtReport(28).Text
                    .Fields("F7").Value = txtReport(34).Text
                    .Fields("F8").Value = txtReport(40).Text
                    .Fields("F9").Value = txtReport(46).Text
                    .Fields("F10").Value = txtReport(52).Text
                    .Fields("F11").Value = txtReport(58).Text
                    .Fields("F2").Value = txtReport(64).Text
                    .Update()
                    If time_pds > 2 Then
                        .MoveNext()
                        .Edit()
                        .Fields("F1").Value = txtFcst(2).Text
                        .Fields("F3").Value = txtReport(11).Text
                        .Fields("F4").Value = txtReport(17).Text
                        .Fields("F5").Value = txtReport(23).Text
                        .Fields("F6").Value = txtReport(29).Text
                        .Fields("F7").Value = txtReport(35).Text
                        .Fields("F8").Value = txtReport(41).Text
                        .Fields("F9").Value = txtReport(47).Text
                        .Fields("F10").Value = txtReport(53).Text
                        .Fields("F11").Value = txtReport(59).Text
                        .Fields("F2").Value = txtReport(65).Text
                        .Update()
                        If time_pds > 3 Then
                            .MoveNext()
                            .Edit()
                            .Fields("F1").Value = txtFcst(3).Text
                            .Fields("F3").Value = txtReport(12).Text
                            .Fields("F4").Value = txtReport(18).Text
                            .Fields("F5").Value = txtReport(24).Text
                            .Fields("F6").Value = txtReport(30).Text
                            .Fields("F7").Value = txtReport(36).Text
                            .Fields("F8").Value = txtReport(42).Text
                            .Fields("F9").Value = txtReport(48).Text
                            .Fields("F10").Value = txtReport(54).Text
                            .Fields("F11").Value = txtReport(60).Text
                            .Fields("F2").Value = txtReport(66).Text
                            .Update()
                            If time_pds > 4 Then
                                .MoveNext()
                                .Edit()
                                .Fields("F1").Value = txtFcst(4).Text
                                .Fields("F3").Value = txtReport(13).Text
                                .Fields("F4").Value = txtReport(19).Text
                                .Fields("F5").Value = txtReport(25).Text
                                .Fields("F6").Value = txtReport(31).Text
                                .Fields("F7").Value = txtReport(37).Text
                                .Fields("F8").Value = txtReport(43).Text
                                .Fields("F9").Value = txtReport(49).Text
                                .Fields("F10").Value = txtReport(55).Text
                                .Fields("F11").Value = txtReport(61).Text
                                .Fields("F2").Value = txtReport(67).Text
                                .Update()
                                If time_pds > 5 Then
                                    .MoveNext()
                                    .Edit()
                                    .Fields("F1").Value = txtFcst(5).Text
                                    .Fields("F3").Value = txtReport(14).Text
                                    .Fields("F4").Value = txtReport(20).Text
                                    .Fields("F5").Value = txtReport(26).Text
                                    .Fields("F6").Value = txtReport(32).Text
                                    .Fields("F7").Value = txtReport(38).Text
                                    .Fields("F8").Value = txtReport(44).Text
                                    .Fields("F9").Value = txtReport(50).Text
                                    .Fields("F10").Value = txtReport(56).Text
                                    .Fields("F11").Value = txtReport(62).Text
                                    .Fields("F2").Value = txtReport(68).Text
                                    .Update()
                                End If
                            End If
                        End If
                    End If
                End If
            End With
            ' projections is closed here and is not reopened by this method.
            projections.Close()
            'refresh variables after they were updated on the P7_8_line9
            Dim fs_dBaseIn, DBAppl
            ' The shared database handle is closed before the file is opened through Access and
            ' then reopened, so every recordset variable below has to be reopened from the new
            ' handle.
            bl_forecast_in.Close()
            fs_dBaseIn = "Projections_" & run_type(iFcst_run)
            ' DBAppl is untyped, so these Access automation calls bind at run time and need Access
            ' installed. The file is opened, its database window refreshed, and the application
            ' quit before DAO reopens the same path.
            DBAppl = CreateObject("Access.Application")
            DBAppl.OpenCurrentDatabase(FilePath:=app_path & "\TELUM_SYS\" & "BL_FORCST_IN2.mdb")
            DBAppl.RefreshDatabaseWindow()
            DBAppl.Quit()
            ' Reopens the same path through DBDE and replaces the closed handle in the shared
            ' bl_forecast_in variable.
            bl_forecast_in = DBDE.OpenDatabase(app_path & "\TELUM_SYS\" & "BL_FORCST_IN2.mdb")
            ' Each shared recordset variable is reassigned to a new dynaset on the reopened
            ' database, so other forms read the rows just saved and can still edit them. The
            ' Projections table is reopened into PROJ, not into projections.
            emp_atrmod = bl_forecast_in.OpenRecordset("EMP_ATRMOD", DAO.RecordsetTypeEnum.dbOpenDynaset)
            reg_commuting = bl_forecast_in.OpenRecordset("REG_COMMUTING", DAO.RecordsetTypeEnum.dbOpenDynaset)
            REG_EMP_HH = bl_forecast_in.OpenRecordset("REG_EMP_HH", DAO.RecordsetTypeEnum.dbOpenDynaset)
            res_atrmod = bl_forecast_in.OpenRecordset("RES_ATRMOD", DAO.RecordsetTypeEnum.dbOpenDynaset)
            TELUM_EMP_CARD = bl_forecast_in.OpenRecordset("TELUM-EMP_CARD", DAO.RecordsetTypeEnum.dbOpenDynaset)
            TELUM_RES_CARD = bl_forecast_in.OpenRecordset("TELUM-RES_CARD", DAO.RecordsetTypeEnum.dbOpenDynaset)
            UN_EMP = bl_forecast_in.OpenRecordset("UN_EMP", DAO.RecordsetTypeEnum.dbOpenDynaset)
            PROJ = bl_forecast_in.OpenRecordset("Projections", DAO.RecordsetTypeEnum.dbOpenDynaset)
            REG_EMP = bl_forecast_in.OpenRecordset("REG_EMP", DAO.RecordsetTypeEnum.dbOpenDynaset)
            CONV_MATRIX_tbl = bl_forecast_in.OpenRecordset("CONV_MATRIX", DAO.RecordsetTypeEnum.dbOpenDynaset)

        End If
    End Sub


    ''' <summary>
    ''' Every button gets a MouseEnter handler that shows its _on image and a MouseLeave handler
    ''' that restores its _off image. A new button needs both handlers, or it stays highlighted
    ''' after the pointer leaves.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    ''' <summary>
    ''' The Exit button follows the same on/off pair; these handlers change only images and do not
    ''' react to clicks.
    ''' </summary>
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub


End Class
