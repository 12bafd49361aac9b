''' <summary>
''' Shows one screen in a series of calibration report screens. On load it applies shared appearance
''' values (position, colors, background, title image and project name) and then sets which buttons
''' are visible. Back and Next open the neighboring screens P6_19 and P6_43, then close this one.
''' Exit stores two form names in f_back and f_exit before showing P6_E. Print sends the form's
''' client area to the printer picked in a dialog, in landscape with custom margins. Each button
''' swaps its background image when the mouse enters or leaves it.
''' </summary>
Public Class P6_20

    Private Sub P6_20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' Title: P6_20.frm
        ' Purpose: Print the following Calibration Report
        '

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        '
        'Display of project name on top of screen
        '
        Me.lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel partly transparent, so the centered
        ' background image still shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' This runs last in Load, so the button set below is what the user first sees.
        Call ButtonVisible()

    End Sub

    Private Sub P6_20_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing here releases the form's controls and images as soon as it closes.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        'Go to next screen
        '
        P6_43.Show()
        ' The next screen is shown before this one closes, so the sequence moves on without a gap.
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        'Go back to the previous form
        '
        P6_19.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        'Go back to the previous form
        '
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Printing the results in the Dialog Box

        'Hiding the print button so that the button will be visible when printing is completed
        btnPrint.Visible = False

        'Showing the Dialog Box
        Dim ObjPrintDialog As PrintDialog
        ' This holds the button the user pressed to close the print dialog.
        Dim StReturnValue As System.Windows.Forms.DialogResult

        'Declaring the object
        ObjPrintDialog = New System.Windows.Forms.PrintDialog
        ' ShowDialog blocks until the dialog closes. Cancel skips printing entirely.
        StReturnValue = ObjPrintDialog.ShowDialog()
        If StReturnValue = Windows.Forms.DialogResult.OK Then
            'Print the result
            PrintForm.PrinterSettings.PrinterName = ObjPrintDialog.PrinterSettings.PrinterName
            ' Only the client area is printed, without the title bar or borders. The print button
            ' was hidden first, so it is left out of the image.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        ' The button is shown again whether the user printed or cancelled.
        btnPrint.Visible = True

        ' The method would end here anyway, so this exit changes nothing.
        Exit Sub

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments are left, right, top and bottom, in hundredths of an inch. So 20
        ' and 40 give a 0.2 inch left margin and a 0.4 inch top margin, with no right or bottom
        ' margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'Show Exit Form
        '
        f_back = "P6_20"
        ' Both names are set before P6_E is shown, so it opens with this form's name and the
        ' previous form's name already stored.
        f_exit = "P6_19"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' The about box is modal, so this screen waits until it is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' The help file path is relative, so it is looked up from the current directory. It opens
        ' at the keyword index entry "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Exit, Back and Next are shown, while Print, Return Main and OK are hidden. Their click
    ''' handlers only matter if a button is made visible elsewhere.
    ''' </summary>
    Private Sub ButtonVisible()
        ' Display of the buttons' visiblility
        '
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each pair of hover handlers swaps an "on" and an "off" image, so a button looks
        ' highlighted only while the pointer is over it.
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
