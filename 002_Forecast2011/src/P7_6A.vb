''' <summary>
''' Lets the user cut the number of forecast time periods for the current run, iFcst_run, to a value
''' no larger than the one already stored in run_type_fy. Keys typed into txtTimePds are filtered
''' one by one, and each change is checked, so Next is enabled only for a non-empty value that is
''' not above the stored count. Next writes the new count back to the runtype table and trims
''' trailing rows from that run's Projections_ table. It then reloads array_Forecast_Years from the
''' rows that remain and moves on to P7_8_4 or P7_7, depending on prior_screen. The rest is
''' navigation, printing and hover images.
''' </summary>
Public Class P7_6A
    Private Sub P7_6A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel partly see-through over the background image.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()

        ' Next stays off until txtTimePds_TextChanged accepts a value.
        Me.btnNext.Enabled = False
    End Sub


    Private Sub P7_6A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' This is a second guard against an empty box, matching the check in
        ' txtTimePds_TextChanged.
        If txtTimePds.Text = "" Then MsgBox("You must enter a value for your new time periods. If you have arrived here by accident, please use the BACK button. ", , "TELUM") : Exit Sub


        Dim old_num_years As Object

        ' The entered count replaces the stored one before anything else, so the runtype row and
        ' the trimming below both use the new value.
        run_type_fy(iFcst_run) = txtTimePds.Text

        RUN_TYPE_tbl = bl_forecast_in.OpenRecordset("runtype", DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' Moving to the last record makes DAO's RecordCount cover the whole dynaset rather than
        ' only the rows visited so far.
        RUN_TYPE_tbl.MoveFirst()
        RUN_TYPE_tbl.MoveLast()
        tot_num_runs = RUN_TYPE_tbl.RecordCount
        ' Edit applies to whichever row FindFirst lands on. The row whose ID equals iFcst_run gets
        ' all four fields rewritten from the shared arrays.
        RUN_TYPE_tbl.FindFirst("ID = " & iFcst_run)
        RUN_TYPE_tbl.Edit()

        RUN_TYPE_tbl.fields("run_type").Value = run_type(iFcst_run)
        RUN_TYPE_tbl.fields("run_type_desc").Value = run_type_desc(iFcst_run)
        RUN_TYPE_tbl.fields("run_type_num_fcst_yrs").Value = run_type_fy(iFcst_run)
        RUN_TYPE_tbl.fields("yn_current_run").Value = yn_current_run(iFcst_run)
        RUN_TYPE_tbl.Update()
        RUN_TYPE_tbl.Close()


        Dim itable
        Dim bl_proj_table As Object
        Dim num_projections As Object

        bl_proj_table = bl_forecast_in.OpenRecordset("Projections_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
        If bl_proj_table.recordCount > 0 Then
            bl_proj_table.MoveFirst()
            bl_proj_table.MoveLast()
            num_projections = bl_proj_table.recordCount

        End If

        ' Despite its name, this holds the count just entered, because run_type_fy was overwritten
        ' at the top of this handler.
        old_num_years = run_type_fy(iFcst_run)


        ' The table keeps two leading rows plus one row per time period, so trailing rows are
        ' deleted until the count equals periods + 2. For example, 3 periods on a 7-row table
        ' deletes two rows and leaves 5.
        Do While num_projections > (old_num_years + 2)
            bl_proj_table.MoveLast()
            bl_proj_table.Delete()
            ' Re-counting after each delete keeps the loop condition current.
            If bl_proj_table.recordCount > 0 Then
                bl_proj_table.MoveFirst()
                bl_proj_table.MoveLast()
                num_projections = bl_proj_table.recordCount
            End If


        Loop


        bl_proj_table.MoveFirst()
        ' Skipping the two leading rows lands on the first period row. Its F1 value becomes
        ' array_Forecast_Years(iFcst_run, 1), and each following row fills the next index up to
        ' the period count.
        bl_proj_table.Move(2)
        For itable = 1 To old_num_years
            array_Forecast_Years(iFcst_run, itable) = bl_proj_table!F1
            bl_proj_table.MoveNext()
        Next itable

        ' The next screen depends on which form led here, as recorded in prior_screen.
        If prior_screen = "P7_8_3" Then P7_8_4.Show() Else P7_7.Show()

        bl_proj_table.Close()

        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_6.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print button is hidden while the form is captured, so it does not appear in the
        ' printout.
        Me.btnPrint.Visible = False
        Dim PDialog As New PrintDialog

        Dim result As DialogResult = PDialog.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            Me.PrintForm.PrinterSettings.PrinterName = PDialog.PrinterSettings.PrinterName
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are given as left, right, top, bottom in hundredths of an inch: 0.2 inch left,
        ' 0.4 inch top and none elsewhere.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The names of this form and P7_5 are stored in shared globals before the exit screen P7_E
        ' opens.
        f_back = "P7_6a"
        f_exit = "P7_5"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub


    Private Sub lblFcst_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFcst.LinkClicked
        P7_6A1.Show()

    End Sub

    Private Sub txtTimePds_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimePds.KeyPress
        Dim temp As Short

        temp = Asc(e.KeyChar)
        ' gforceSTR receives the digit string and the key code. Its result replaces the typed
        ' character, and a result of zero cancels the keystroke.
        temp = gforceSTR("0123456789", temp)
        e.KeyChar = Chr(temp)
        If temp = 0 Then
            e.Handled = True
        End If


    End Sub

    Private Sub txtTimePds_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimePds.TextChanged

        Dim new_num_years As Object

        ' The stored count is the upper limit. It still holds the earlier value here because Next
        ' has not yet written the new one.
        new_num_years = run_type_fy(iFcst_run)

        If txtTimePds.Text = "" Then btnNext.Enabled = False : Exit Sub

        ' Entering more periods than are stored is rejected: with 5 stored, typing 7 disables
        ' Next, while typing 3 enables it.
        If txtTimePds.Text > new_num_years Then MsgBox("Sorry. You have just entered a greater number of forecast time periods than you had originally indicated. Please enter either the same number forecast time periods or fewer forecast time periods. ", , "TELUM") : btnNext.Enabled = False : Exit Sub

        btnNext.Enabled = True
    End Sub


    ''' <summary>
    ''' Sets which navigation buttons this screen offers: Next, Back and Exit are shown, and OK,
    ''' Print and Main Menu are hidden.
    ''' </summary>
    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub


    ''' <summary>
    ''' Each MouseEnter/MouseLeave pair below swaps a button's image between its on and off resource
    ''' to show hover.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        Me.btnOK.BackgroundImage = My.Resources.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.Resources.exit_off
    End Sub


End Class
