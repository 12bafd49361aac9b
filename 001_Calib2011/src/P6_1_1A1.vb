''' <summary>
''' A screen that takes its position, colours, background and title image from values declared
''' outside this class, shows the region name, and offers only Exit and OK, both of which close it.
''' Each button swaps between an "on" and an "off" image as the mouse enters and leaves it. Print
''' sends the form's client area to a printer chosen by the user, in landscape with fixed margins.
''' Exit sets the shared f_back and f_exit values, opens P6_E and then closes this screen.
''' </summary>
Public Class P6_1_1A1

    Private Sub P6_1_1A1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel partly transparent, so the form's background
        ' image still shows through its blue tint.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()

    End Sub

    Private Sub P6_1_1A1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Disposing once the form has closed releases its controls and images right away.
        Me.Dispose()

    End Sub
#Region "Buttons"

    ''' <summary>
    ''' OK, Next, Back and Return Main all just close the form, but ButtonVisible hides every one of
    ''' them except OK.
    ''' </summary>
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

        ' The button is hidden first so that it does not appear in the captured image of the form.
        ' It is shown again below whether the dialog was accepted or cancelled.
        btnPrint.Visible = False

        Dim printDialog As New PrintDialog
        Dim dResult As DialogResult
        dResult = printDialog.ShowDialog()

        If (dResult = Windows.Forms.DialogResult.OK) Then
            ' Only the printer name is taken from the dialog. The margins and landscape set in PrintForm_QueryPageSettings
            ' are kept, and other dialog choices are not carried over.
            PrintForm.PrinterSettings.PrinterName = printDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly captures only the client area, leaving out the title
            ' bar and borders.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If

        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins takes left, right, top and bottom in hundredths of an inch, so this gives 0.2
        ' inch on the left, 0.4 inch at the top and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Both shared values are set before P6_E is shown. This form then closes, so it does not
        ' stay open behind P6_E.
        f_back = "P6_1_1a1"
        f_exit = "P6_1_1a"

        P6_E.Show()

        Me.Close()

    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' ShowDialog is modal, so this screen cannot be used until the About box is closed.
        Call frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' The help file is named by a relative path and opened at its keyword index, looking up
        ' "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ''' <summary>
    ''' Called on load. It leaves Exit and OK as the only visible buttons.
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
    ''' Each hover handler pair below follows the same pattern: MouseEnter loads the "_on" resource
    ''' and MouseLeave restores the "_off" one.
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
