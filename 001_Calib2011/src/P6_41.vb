''' <summary>
''' A Windows form that takes its position, colors, background and title image from shared settings
''' and shows the region name from modCalib. After the appearance is set on load, ButtonVisible
''' leaves only OK and Print on screen. OK closes the form, and the form disposes itself once
''' closed. Print hides its own button, sends the form's client area to a chosen printer and then
''' shows the button again. Each button swaps between an "on" and "off" image as the mouse enters
''' and leaves it.
''' </summary>
Public Class P6_41

    Private Sub P6_41_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = modCalib.region_name

        ' An alpha of 100 out of 255 makes the panel semi-transparent, so the form's background
        ' partly shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs after the appearance is set, so the form first appears with only OK and Print
        ' visible.
        ButtonVisible()
    End Sub
    Private Sub P6_41_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing here means this instance can't be reopened, and VB's default-instance access
        ' creates a new form the next time P6_41 is used.
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Next, Back and Return Main all just close the form, like OK; ButtonVisible hides them on
        ' load.
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hidden so the Print button is not captured in the printed image of the client area.
        btnPrint.Visible = False

        Dim pdi As New PrintDialog
        Dim resPrint As DialogResult
        resPrint = pdi.ShowDialog()

        ' On Cancel nothing prints, but the button is still shown again below.
        If resPrint = DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and orientation set
            ' in PrintForm_QueryPageSettings are kept.
            PrintForm.PrinterSettings.PrinterName = pdi.PrinterSettings.PrinterName
            ' Prints only the client area, leaving out the title bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' These page settings are applied to each page as it prints. Landscape suits the form's client
        ' area, which is wider than it is tall (1014 x 732).
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' P6_E is shown before this form closes. The two shared strings record this form's name
        ' and "P6_40" for other code to read.
        P6_E.Show()
        f_back = "P6_41"
        f_exit = "P6_40"
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Shown modally, so this form waits until the About box is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index at the TELUM entry.
        Call Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ''' <summary>
    ''' Sets which navigation buttons this page offers. A hidden button can't be clicked, so its
    ''' Click and hover handlers never run until it is made visible.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button has a MouseEnter/MouseLeave pair that swaps its "on" and "off" resource
        ' images. Leave restores the "off" image so no button stays highlighted.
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
