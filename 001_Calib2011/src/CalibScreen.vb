''' <summary>
''' The common look of the Calib screens written here: title, project bar, see-through panel with a
''' heading, a message and the page of a report, and the row of Exit, Back, Print, Main Menu, OK and
''' Next buttons. Each screen that inherits it sets its texts and visible buttons in its designer and
''' handles its own Back, Next and Exit. OK and Main Menu close the screen, as on the other Calib screens.
''' Each screen also sets AutoScaleDimensions in its designer, so that the font scaling runs once, after
''' the screen has set its own sizes and places.
''' </summary>
Public Class CalibScreen

    Private Sub CalibScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 lets the form background show through the panel.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
    End Sub

    Private Sub CalibScreen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hidden so the button is left out of the printed image, and shown again afterwards.
        btnPrint.Visible = False
        Dim pdi As New PrintDialog
        If pdi.ShowDialog() = DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = pdi.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 20 is 0.2 inch on the left and 40 is 0.4 inch at the top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    'Navigation buttons change their image when the mouse moves over them
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub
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

End Class
