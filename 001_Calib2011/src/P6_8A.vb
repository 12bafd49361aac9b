''' <summary>
''' A Windows Forms screen that takes its position, colours, background and title image from shared
''' settings when it loads, then shows only its Exit and Print buttons. Print sends the form's
''' client area to a printer chosen by the user, laid out by the page-settings handler. Exit stores
''' two navigation values in shared variables, opens P6_E and closes this form, while the About and
''' Help links open their windows on top of it.
''' </summary>
Public Class P6_8A

    Private Sub P6_8A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the form's background
        ' image still shows through it.
        Me.pnlBackground.BackColor = Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(138, Byte), Integer))
        ' Runs after the appearance settings so the form opens with only Exit and Print visible.
        ButtonVisible()
    End Sub

    ''' <summary>
    ''' Frees the form's resources once it has closed, so each exit path that calls Close also
    ''' disposes it.
    ''' </summary>
    Private Sub P6_8A_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' This handler and the next three only close the form, and ButtonVisible hides all four
    ''' buttons, so they do nothing in the state set at load.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hiding the button first keeps it out of the printed image, and it is shown again
        ' afterwards whether or not the user printed.
        Me.btnPrint.Visible = False
        Dim PrintDialogTelum As New PrintDialog
        Dim DialogResult As DialogResult
        DialogResult = PrintDialogTelum.ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name comes from the dialog, so copies, page range and other dialog
            ' choices do not reach the print job.
            PrintForm.PrinterSettings.PrinterName = PrintDialogTelum.PrinterSettings.PrinterName
            ' This option prints just the client area, leaving out the title bar and window
            ' borders.
            Call PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins and landscape are set on each page as it prints; only the printer name is
        ' copied from the dialog, so its other choices are not applied.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

#Region "Button_Image"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared variables are set before Show, so they already hold these values when P6_E
        ' opens.
        f_back = "P6_8"
        f_exit = "P6_6"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Opens modally, so this form waits until the About window is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index for the term "TELUM", owned by this form.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Fixes which navigation buttons appear: Exit and Print are shown, and Main Menu, Back, Next
    ''' and OK are hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = True
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = False
        Me.btnNext.Visible = False
        Me.btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each Enter and Leave pair below swaps a button's image between its "on" and "off" resources
    ''' to highlight it on hover.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        Me.btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
#End Region

End Class
