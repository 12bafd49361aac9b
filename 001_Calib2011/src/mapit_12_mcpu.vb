''' <summary>
''' A wizard-style screen that styles itself from shared settings on load and then lets the user
''' move to the next or previous screen, print its client area, open an exit screen, or view about
''' and help. Each navigation handler shows the target form before closing this one, and closing
''' always ends in FormClosed, which disposes the form. ButtonVisible fixes which buttons appear: OK
''' and return-to-main stay hidden. Printing takes only the printer choice from a dialog and relies
''' on the QueryPageSettings handler for page layout. Mouse enter and leave pairs swap each button
''' between its on and off images.
''' </summary>
Public Class mapit_12_mcpu

    Private Sub mapit_12_mcpu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours, images and the project name come from shared values, so every screen
        ' that reads them opens at the same spot with the same look.
        Me.Location = New Point(formLocationX, formLocationY)

        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 gives the panel roughly 39% opacity.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs after styling so the button set is settled before the form is first drawn.
        ButtonVisible()
    End Sub
    Private Sub mapit_12_mcpu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the closed form, so showing this screen again builds a new instance and reruns
        ' Load.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next screen is shown before this one closes, so there is always an open form during
        ' the handoff.
        mapit_15.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Mapit_9_mcpu.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Hidden so the button is not captured in the printout, and it is restored below.
        btnPrint.Visible = False

        Dim prntDlg As New PrintDialog
        Dim result As DialogResult = prntDlg.ShowDialog()

        ' A cancelled dialog skips printing, but the button is still made visible again.
        If result = DialogResult.OK Then
            ' Only the printer name is taken from the dialog. Margins and orientation are applied
            ' to each page in PrintForm_QueryPageSettings.
            PrintForm.PrinterSettings.PrinterName = prntDlg.PrinterSettings.PrinterName
            ' ClientAreaOnly prints the form's contents without its title bar and borders.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If

        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'PRINT PREFERENCES
        ' Margins are in hundredths of an inch, so left 20 is 0.2 in and top 40 is 0.4 in. Right
        ' and bottom are zero.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Records this screen and the one before it by name after opening the exit screen;
        ' "mapit_9" matches the Back button's target.
        P6_E.Show()
        f_back = "mapit_9"
        f_exit = "mapit_12"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Modal, so this screen waits until the about box is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, looking up "TELUM".
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        ' Exit, Print, Back and Next are shown, so the handlers for OK and return-to-main stay
        ' unreachable while this holds.
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False

        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button's hover handlers form a pair: enter sets the "on" image and leave restores
        ' the "off" image.
        Me.btnOK.BackgroundImage = My.Resources.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave

        Me.btnExit.BackgroundImage = My.Resources.Resources.exit_off
    End Sub

End Class
