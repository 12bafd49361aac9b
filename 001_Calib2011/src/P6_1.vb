' A Windows Forms screen in a step-by-step sequence that takes its position, colours, title image
' and project name from shared values when it loads. Only the Next and Exit buttons are shown.
' Next opens P6_2 and hides this form, while Exit writes "P6_1" into the shared f_back and f_exit
' before opening P6_E and closing. Printing captures the form's client area on a landscape page.
' Each button swaps between an "_on" and an "_off" image as the mouse enters and leaves it.
Option Explicit On
Option Strict On
Public Class P6_1

    Private Sub P6_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The position comes from shared values, not the designer, so those values must be set
        ' before this form first loads.
        Me.Location = New Point(formLocationX, formLocationY)

        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 (about 39% opaque) gives a blue tint that lets the centred
        ' background image partly show through the panel.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' This runs after the styling, and it fixes which navigation buttons this screen offers.
        ButtonVisible()

    End Sub

    Private Sub P6_1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close frees the form's controls and images, so a later access through the
        ' default instance gets a new form that runs Load again.
        Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The form is hidden rather than closed, so it is not disposed and keeps its state while
        ' P6_2 is open.
        P6_2.Show()
        Me.Hide()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it does not appear in the captured image, and it is shown again
        ' whether or not the dialog was confirmed.
        btnPrint.Visible = False
        Dim oDialog As New PrintDialog()
        Dim oResult As DialogResult = oDialog.ShowDialog()
        If oResult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog, so the margins and landscape setting
            ' in PrintForm_QueryPageSettings still apply.
            PrintForm.PrinterSettings.PrinterName = oDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly captures only the client area, leaving out the title
            ' bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, in the order left, right, top, bottom. That gives
        ' 0.2 in on the left, 0.4 in at the top, and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared variables get this form's name before P6_E is shown, so P6_E can read them
        ' when it loads.
        f_back = "P6_1"
        f_exit = "P6_1"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' The About dialog is modal, so this form stays blocked until it closes.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index with "TELUM" already looked up.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Leaves only Exit and Next visible, so the OK, Back, Main Menu and Print handlers cannot be
    ''' reached from this screen as it stands.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = False
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each hover pair swaps in the "_on" image on enter and puts back the "_off" image on leave.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        Me.btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
