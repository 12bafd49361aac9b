' A screen in a chain of forms that asks a yes/no question and routes the user to another form by
' the answer. On load it takes its position, colours and images from shared variables and shows
' the current year. Next, Back and Exit each open another form and then close this one. Next and
' Exit first write shared variables (prior_screen, f_back, f_exit). Back reads prior_screen to
' choose where to return. Mouse enter and leave handlers swap the button images.
Option Strict Off
Option Explicit On
Public Class P7_13


    Private Sub P7_13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the form in position.

        Me.Location = New System.Drawing.Point(formLocationX, formLocationY) 'to determine the position of forms' topleft corner

        ' Colour, background and title images come from shared variables rather than designer
        ' values.
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        'This is the name of the project
        lblProjectName.Text = region_name

        ' Alpha 100 of 255 makes the panel partly see-through over the centred background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' ButtonVisible sets which buttons show before LoadForm fills the year label.
        ButtonVisible()
        LoadForm()

    End Sub

    Private Sub P7_13_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'When form is closed, free all the resources

        Me.Dispose()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If radYes.Checked = True Then
            P7_14.Show()
        ElseIf radNo.Checked = True Then
            ' The No path records this screen in prior_screen before opening P7_5. The Yes path
            ' leaves prior_screen unchanged.
            prior_screen = "P7_13"
            P7_5.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Only an exact match on "P7_8_4" goes back there. Any other value, including an empty
        ' string or Nothing, falls through to P7_26_1.
        If prior_screen = "P7_8_4" Then
            P7_8_4.Show()
        Else
            P7_26_1.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Hide the print button before printing
        btnPrint.Visible = False

        ' Displays the dialog box that selects printer
        Dim dialog As New PrintDialog()
        ' Cancelling the dialog skips printing. The button is made visible again either way.
        Dim result As DialogResult = dialog.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied from the dialog. Other choices made in it are not
            ' applied.
            PrintForm.PrinterSettings.PrinterName = dialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints the form's client area without the title bar or
            ' borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        'Show the print button after printing
        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set the margins for printing
        ' Margins are in hundredths of an inch. Left 20 is 0.2 in and top 40 is 0.4 in; right and
        ' bottom are zero.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        'set the printing to landscape format for this screen
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Both shared values are set before P7_E is shown, so they are in place when it loads.
        f_back = "P7_13"
        f_exit = "P7_26_1"
        P7_E.Show()
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' ShowDialog is modal, so this form waits until the About form is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Display a pop-up help topic for the form.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub lblPolicies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPolicies.LinkClicked
        ' Show is not modal, so this form stays open alongside P7_13A.
        P7_13A.Show()
    End Sub

    ''' <summary>
    ''' Exit, Back and Next are shown. Print, Return Main and OK are hidden, so users cannot click
    ''' them on this screen.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub LoadForm()
        ' With Option Strict Off, curr_year is converted to text implicitly, whatever its declared
        ' type.
        lblYear.Text = curr_year
    End Sub

    ' Properly display the buttons
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each enter/leave pair swaps a button between its _on and _off resource images. A button
        ' shows _on only while the pointer is over it.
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
