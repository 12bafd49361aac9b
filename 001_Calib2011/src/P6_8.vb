''' <summary>
''' Displays a screen whose only working controls are Exit, Print and the About and Help links. On
''' load it applies shared appearance values held outside the class, such as position, colors, title
''' image and region name. ButtonVisible then hides the OK, Next, Back and Main Menu buttons, so
''' their Close handlers are wired but can't be clicked. Print copies the client area to a chosen
''' printer in landscape, with margins set in the QueryPageSettings handler. Exit stores navigation
''' targets in shared fields before showing P6_E and closing, and each button swaps between an on
''' and an off image on hover.
''' </summary>
Public Class P6_8
#Region "Form Load"
    Private Sub P6_8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' *** Set up the form colors
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        ' *** Add the screen Title 
        picTitle.Image = formTitle
        ' *** Show the region name of the current project
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel a partly see-through blue tint over the
        ' background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Runs at the end of load, so only the buttons chosen in ButtonVisible are offered.
        ButtonVisible()
    End Sub
    Private Sub P6_8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
#End Region

#Region "Button Commands"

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
        ' copy this form to the printer
        btnPrint.Visible = False
        ' The print button was hidden just above so it doesn't appear in the printed image of the
        ' form.
        Dim printdlg As New PrintDialog
        Dim result As DialogResult = printdlg.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name chosen in the dialog is carried over to PrintForm; no other
            ' dialog setting is copied.
            Me.PrintForm.PrinterSettings.PrinterName = printdlg.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints the form's client area without its title bar or
            ' borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        ' The print button is shown again whether the dialog was accepted or cancelled.
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so this gives 0.2
        ' inch on the left, 0.4 inch on top and none elsewhere.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared fields are set before P6_E is shown, so they already hold this form's name
        ' and P6_6 when P6_E runs.
        f_back = "P6_8"
        f_exit = "P6_6"
        My.Forms.P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Opened modally, so this form takes no input until the About box is closed.
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, looking up TELUM.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

#End Region

#Region "Button Numbers"
    ''' <summary>
    ''' Only Exit and Print are made visible; the other four buttons stay hidden, so users can't
    ''' click them or hover over them.
    ''' </summary>
    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = False
    End Sub
#End Region

#Region "Mouse Enter - Leave Green Buttons"
    ''' <summary>
    ''' Shows the lit image while the pointer is over the button; MouseLeave puts back the off
    ''' image.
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
#End Region


End Class
