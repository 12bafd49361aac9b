''' <summary>
''' A Windows Forms screen that styles itself from shared values when it loads and acts as one step
''' in a chain of forms. Next opens P6_10D1, Back opens P6_10B, and Exit stores this form's name and
''' "P6_10" in f_back and f_exit before opening P6_E. Each of these handlers shows the other form
''' first and then closes this one, and closing also disposes it. Print hides its own button, lets
''' the user pick a printer, and prints the client area using the landscape page settings supplied
''' by the QueryPageSettings handler. Every button swaps its background image on mouse enter and
''' leave to give a hover effect.
''' </summary>
Public Class P6_10_1

    Private Sub P6_10_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours and images come from shared values, so each screen in the chain opens
        ' at the same place with the same look.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel partly see-through over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' This runs after styling, so the button set is fixed before the form first appears.
        ButtonVisible()
    End Sub
    Private Sub P6_10_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close frees the form's controls, so any later use of the form has to start
        ' from a new instance.
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The target form is shown before this one closes and is disposed through FormClosed.
        P6_10D1.Show()
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_10B.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it does not appear in the printed image, and it is shown again
        ' at the end whether the dialog is accepted or cancelled.
        btnPrint.Visible = False
        Dim dlgPrint As New PrintDialog
        Dim dlgPrintDialogResult As DialogResult = dlgPrint.ShowDialog
        If dlgPrintDialogResult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape setting
            ' in PrintForm_QueryPageSettings stay, and other dialog choices are not passed on.
            PrintForm.PrinterSettings.PrinterName = dlgPrint.PrinterSettings.PrinterName
            ' This prints only the client area, so the title bar and borders are left out.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch in the order left, right, top, bottom, so 20 and 40
        ' give 0.2 in on the left and 0.4 in at the top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared values are set before P6_E is shown, so they are already in place when that
        ' form loads.
        f_back = "P6_10_1"
        f_exit = "P6_10"
        P6_E.Show()
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' ShowDialog blocks this form until the about box is closed.
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' This opens the help file at its keyword index, with "TELUM" as the keyword.
        Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    Private Sub ButtonVisible()
        ' Only Exit, Back and Next are made visible, so the Print, Main menu and OK handlers
        ' cannot be clicked unless something shows those buttons again.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True

        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button has an enter/leave pair, and the leave image restores the button's normal
        ' look.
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
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
