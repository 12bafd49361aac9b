''' <summary>
''' A fixed-layout form that takes its position, colors, background and title from values held
''' outside the class. It shows only the OK and Print buttons, and every navigation button simply
''' closes it. Print hides its own button, lets the user pick a printer, and prints the client area
''' through the PowerPacks PrintForm component, whose QueryPageSettings handler supplies margins and
''' orientation. It then shows the button again. Mouse enter and leave handlers swap each button
''' between an "on" and an "off" resource image, and closing the form disposes it.
''' </summary>
Public Class P6_49
    Private Sub P6_49_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        Me.lblProjectName.Text = modCalib.region_name

        ' Alpha 100 out of 255 makes the panel about 39 percent opaque, so the background image
        ' stays partly visible behind it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Runs after the appearance settings, so the form first appears with only OK and Print
        ' showing.
        ButtonVisible()
    End Sub
    Private Sub P6_49_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed releases the form and its controls as soon as any of the Close
        ' calls below finishes.
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Next, Back, Return to Main and Exit are hidden by ButtonVisible, but their handlers stay
    ''' wired and close the form just as OK does.
    ''' </summary>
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
        ' The button is hidden so it is not captured in the printed image of the client area. It
        ' is shown again afterwards whether the user printed or cancelled.
        Me.btnPrint.Visible = False
        Dim PrintDialog1 As New PrintDialog()
        Dim DialogResult As DialogResult = PrintDialog1.ShowDialog()
        ' Cancelling the dialog skips printing entirely, and nothing else about the form changes.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog; margins and orientation still come
            ' from PrintForm_QueryPageSettings.
            Me.PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints just the client area, leaving out the title bar
            ' and borders.
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch (20 = 0.2 in). They and landscape are set on
        ' every page, because the 1014 x 732 client area is wider than tall.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' ShowDialog is modal, so this form stays blocked until the About form closes.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the keyword index of the compiled help file, with the given keyword filled in as
        ' the starting search term.
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ''' <summary>
    ''' Fixes which buttons this form offers: Print and OK are visible, and the other four are
    ''' hidden. A button becomes usable again only if its Visible flag is set back to True.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = False
        Me.btnPrint.Visible = True
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = False
        Me.btnNext.Visible = False
        Me.btnOK.Visible = True
    End Sub

    ''' <summary>
    ''' Each MouseEnter and MouseLeave pair swaps the background image, so hovering shows the "on"
    ''' image and leaving restores the "off" image. The pairs only fire while their button is
    ''' visible.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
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


End Class
