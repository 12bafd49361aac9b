''' <summary>
''' One step of a forecast wizard that shows the forecast years for the current run and asks a
''' yes/no question before moving on. On load it applies the shared form position, colours and
''' images, shows the region name, and lists the run's forecast years in a label. Next copies the
''' run's period count into the shared new_forecast_time_pds and opens P7_8_4 for Yes or P7_6A for
''' No. Back returns to P7_8_3, and Exit records this form's name before opening P7_E. Each route
''' closes this form after the next form is shown.
''' </summary>
Public Class P7_6
    ''' <summary>
    ''' Number of forecast periods for the current run, set on load from run_type_fy(iFcst_run) and
    ''' passed on by Next.
    ''' </summary>
    Dim time_pds As Short

#Region "Screen set-up"
    '-------------------Form Load-------------------------------------------------------
    Private Sub P7_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim loop_index As Integer
        Dim Header_Name_yr As Object
        Dim time_pds_text As String

        ' Position, colours and images come from shared settings, so each wizard step opens in the
        ' same place with the same look.
        Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = Windows.Forms.ImageLayout.Center
        Me.picTitle.Image = formTitle

        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()

        Header_Name_yr = Val(curr_year)

        time_pds_text = ""
        ' The loop reads array_Forecast_Years(iFcst_run, 1) through (iFcst_run, time_pds), so the
        ' years are indexed from 1. Each year goes through padleftstring with width 6. For
        ' example, a time_pds of 3 gives three 6-character columns. If time_pds is 0 the loop
        ' never runs and the label is blank.
        time_pds = run_type_fy(iFcst_run)
        For loop_index = 1 To time_pds
            time_pds_text = time_pds_text + _
            padleftstring(array_Forecast_Years(iFcst_run, loop_index), 6)
        Next
        lblTimePds.Text = time_pds_text

        ' With Yes checked on load, Next takes the P7_8_4 route unless the user picks No.
        radYes.Checked = True

    End Sub
    '-------------------Cleanup after Form closing-------------------------------------------------------
    Private Sub P7_6_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        ' Disposing on close frees the form's resources once it is closed.
        Me.Dispose()

    End Sub
#End Region

#Region "Buttons"
    '-------------------OK-------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub
    '-------------------Next------------------------------------------------------
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' The count is stored before the next form is shown, so that form can read it when it
        ' loads.
        new_forecast_time_pds = time_pds

        ' If neither option is checked, no next form opens but this form still closes.
        If radYes.Checked = True Then
            P7_8_4.Show()
        ElseIf radNo.Checked = True Then
            P7_6A.Show()
        End If
        ' Closing comes after Show, so the next step is already on screen when this one goes.
        Me.Close()

    End Sub
    '-------------------Back-------------------------------------------------------
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        P7_8_3.Show()
        Me.Close()

    End Sub
    '-------------------Main-------------------------------------------------------
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub
    '-------------------Print-------------------------------------------------------
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The Print button is hidden while the client area is captured, so it does not appear on
        ' the printout, and it is shown again afterwards.
        btnPrint.Visible = False
        Dim PrintTelumForm As New PrintDialog
        Dim tResult As DialogResult
        tResult = PrintTelumForm.ShowDialog()

        If tResult = System.Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer name is copied, so the margins and landscape set in PrintForm_QueryPageSettings are
            ' kept.
            PrintForm.PrinterSettings.PrinterName = PrintTelumForm.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
        btnPrint.Visible = True

    End Sub
    ''' <summary>
    ''' Margins takes left, right, top and bottom in hundredths of an inch. Here that is 0.2 inch on
    ''' the left and 0.4 inch at the top, on a landscape page.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    '-------------------Exit-------------------------------------------------------
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Both shared values are set before P7_E opens, so P7_E can read them when it loads.
        f_back = "P7_6"
        f_exit = "P7_5"
        P7_E.Show()
        Me.Close()

    End Sub
    '-------------------About-------------------------------------------------------
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' ShowDialog is modal, so the wizard waits until the About box is closed.
        frmAbout.ShowDialog()
    End Sub
    '-------------------Help-------------------------------------------------------
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' AssociateIndex opens the compiled help file at its index.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)

    End Sub
    '-------------------Button Visibility-------------------------------------------------------
    Private Sub ButtonVisible()

        ' Only Exit, Back and Next are shown on this step. Print, Main menu and OK start hidden.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

#End Region

#Region "Button Image"
    ''' <summary>
    ''' Each button has a pair of hover handlers that swap between its "on" and "off" images as the
    ''' mouse enters and leaves.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
#End Region

End Class
