''' <summary>
''' Shows a form labelled with the current project name, taking its position, color, background and
''' title image from shared settings when it loads. Of the navigation buttons, only Exit and OK are
''' left visible, and OK, Next, Back and Return-to-main all just close the form. Exit stores two
''' shared markers, opens P6_E and then closes. Printing sends the form's client area to a chosen
''' printer, while the PrintForm page-settings handler sets the margins and landscape layout. Mouse
''' enter and leave handlers swap each button between its "on" and "off" images.
''' </summary>
Public Class P6_11B

#Region " Form Controls "
    Private Sub P6_11B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        Me.picTitle.Image = formTitle

        ' Display current project name
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the form's background
        ' image stays partly visible behind it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' This runs after the form styling so the button layout is the last thing set on load.
        ButtonVisible()
    End Sub

    Private Sub P6_11B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The instance is disposed once it closes, so it cannot be shown again.
        Me.Dispose()

    End Sub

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

        btnPrint.Visible = False
        Dim print As New PrintDialog
        Dim answer As DialogResult
        answer = print.ShowDialog()
        If answer = Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer's name is copied from the dialog, so the margins and
            ' landscape setting in PrintForm_QueryPageSettings still apply.
            PrintForm.PrinterSettings.PrinterName = print.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments are left, right, top and bottom, in hundredths of an inch. This
        ' gives 0.2 inch on the left, 0.4 inch on the top and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' These shared variables are set before P6_E is shown, so they already hold this form's
        ' markers when P6_E opens.
        f_back = "P6_11b"
        f_exit = "P6_10b"
        P6_E.Show()
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' This opens the compiled help file at its keyword index, with "TELUM" as the starting
        ' keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

    End Sub

    ''' <summary>
    ''' Only Exit and OK are shown. Print, Return-to-main, Back and Next stay hidden, even though
    ''' their handlers remain wired.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

    ''' <summary>
    ''' Each button has a MouseEnter and MouseLeave pair. These pairs must name matching on and off
    ''' resources, or a button will keep its highlight after the pointer leaves.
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

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter

        btnExit.BackgroundImage = My.Resources.exit_on

    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave

        btnExit.BackgroundImage = My.Resources.exit_off

    End Sub

#End Region

End Class
