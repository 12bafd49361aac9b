''' <summary>
''' A Windows Forms screen that applies shared appearance settings when it loads and then shows only
''' the Exit, Back and Next buttons. Back and Next open a neighbouring screen before closing this
''' one. Exit first stores this form's name and a target form's name in shared variables, then opens
''' P6_E. Print sends the client area to the printer in landscape through PrintForm. The remaining
''' handlers open the About box or help file, or swap button images on hover.
''' </summary>
Public Class P6_16

    Private Sub P6_16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours, background and title all come from module-level values that other
        ' forms also read, so every screen opens in the same place with the same look.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent over the form's background
        ' image.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' This runs after the appearance setup, so the visibility chosen here is what the user
        ' first sees.
        ButtonVisible()
    End Sub

    Private Sub P6_16_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close releases the form's controls. A later reference to the form's default
        ' instance then builds a fresh form instead of reusing this one.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is shown before this one closes, so a screen stays open throughout the
        ' switch.
        P6_17.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_7.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Me.btnPrint.Visible = False
        Dim MyDialog As New System.Windows.Forms.PrintDialog
        Dim r As DialogResult = MyDialog.ShowDialog
        If r = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog; other choices made there, such as
            ' copies, are not passed on.
            PrintForm.PrinterSettings.PrinterName = MyDialog.PrinterSettings.PrinterName
            ' Client-area-only printing leaves out the title bar and window borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments are left, right, top and bottom in hundredths of an inch, which
        ' gives 0.2 inch on the left, 0.4 inch at the top and none elsewhere.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both strings must be set before P6_E is shown, because they are stored in shared
        ' variables that the next form can read.
        f_back = "P6_16"
        f_exit = "P6_7"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Opened modally, so this form stays blocked until the About box closes.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each button has a MouseEnter handler that sets its "on" image and a MouseLeave handler that
    ''' restores "off". A new button needs both, or it stays highlighted.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        Me.btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

End Class
