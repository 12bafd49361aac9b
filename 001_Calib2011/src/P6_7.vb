''' <summary>
''' Shows a navigation step between forms P6_6 and P6_16. On load it styles itself from shared
''' layout values and leaves only the Exit, Back and Next buttons visible. Back and Next each show
''' their neighbouring form and then close this one, and closing disposes the form. Exit stores two
''' form names in shared variables before opening P6_E. Printing hides the print button while the
''' client area is sent to a chosen printer, and the page-settings handler supplies landscape pages
''' with fixed margins.
''' </summary>
Public Class P6_7
    Private Sub P6_7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set Form Position and Design Style
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        'Set color of the transparent (see-thru) background panel
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' This runs after the designer has applied its visibility settings, so the visibility it
        ' sets here is the one the user sees.
        ButtonVisible()

    End Sub
    ' Allows the form to exit properly
    Private Sub P6_7_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Close this form
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Open P6.16 form
        P6_16.Show()
        Me.Close()

    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Open P6.6 form
        P6_6.Show()
        Me.Close()

    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()

    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        btnPrint.Visible = False
        ' The print button is hidden first so it is not drawn into the printed image of the client
        ' area. It is shown again at the end whether the dialog was confirmed or cancelled.
        Dim printDialog As New PrintDialog()
        Dim result As DialogResult = printDialog.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied from the dialog. Page layout comes from the
            ' QueryPageSettings handler below.
            PrintForm.PrinterSettings.PrinterName = printDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments are left, right, top and bottom in hundredths of an inch, so this
        ' gives 0.2 inch on the left, 0.4 inch on top and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared variables are assigned before P6_E.Show, so they already hold these two form
        ' names when P6_E opens.
        f_back = "P6_7"
        f_exit = "P6_6"
        P6_E.Show()
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Show the About TELUM screen
        frmAbout.ShowDialog()

    End Sub
    ''' <summary>
    ''' Opens the compiled help file at its keyword index, with the given keyword preselected.
    ''' </summary>
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Open Telum Help file
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

    End Sub
    Private Sub ButtonVisible()
        ' Change the visible state of the buttons
        btnExit.Visible = True
        ' Print, main-menu and OK stay hidden on this form, so their click and hover handlers only
        ' run if something else makes them visible.
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub
    ''' <summary>
    ''' Each button has a MouseEnter and MouseLeave pair that swaps between its "on" and "off"
    ''' resource images to give a hover highlight.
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
End Class
