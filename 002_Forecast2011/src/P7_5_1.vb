''' <summary>
''' A step form that asks a yes/no question about constraints and sends the user to the matching
''' next form. On load it applies shared appearance values and the visibility of its navigation
''' buttons. Next either calls EditConstraint(1) and routes by the DialogResult it returns, or calls
''' RemoveAllConstraint(1) and opens P7_5_2, setting the shared yn_constraints1 flag and then
''' closing. Back returns to P7_5, and Exit records f_back and f_exit before showing P7_E. Closing
''' always disposes the form through FormClosed.
''' </summary>
Public Class P7_5_1

    Private Sub P7_5_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through, so the form's background
        ' image shows through it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' This step shows only Exit, Back and Next, and hides Print, Return Main and OK.
        Call ButtonVisible()
    End Sub
    Private Sub P7_5_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means a later Show through the default instance builds a new form and
        ' runs Load again, so the buttons and appearance are set from scratch.
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' If neither radio button is checked, no branch runs, yn_constraints1 keeps its old value,
        ' and the form still closes below.
        If radYes.Checked = True Then
            ' The returned Integer is compared with DialogResult values: Cancel goes back to P7_5,
            ' Retry continues to P7_5_2 and OK goes to the exit form. Any other value opens
            ' nothing, and the form just closes.
            Dim result As Integer = EditConstraint(1)
            Select Case result
                Case Is = DialogResult.Cancel
                    Call btnBack_Click(btnBack, New System.EventArgs)
                Case Is = DialogResult.Retry
                    P7_5_2.Show()
                Case Is = DialogResult.OK
                    Call btnExit_Click(btnExit, New System.EventArgs)
            End Select
            ' The flag is set to True for every result of EditConstraint, including Cancel.
            yn_constraints1 = True
        ElseIf radNo.Checked = True Then
            ' Existing constraints for index 1 are cleared before the next step opens, so a "No"
            ' answer leaves none behind.
            RemoveAllConstraint(1)
            P7_5_2.Show()
            yn_constraints1 = False
        End If
        ' This runs in every branch, even after the called Back or Exit handler has already closed
        ' the form.
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_5.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        btnPrint.Visible = False
        Dim prtDialog As PrintDialog = New PrintDialog
        Dim prtResult As DialogResult = prtDialog.ShowDialog
        If prtResult = DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape setting
            ' in PrintForm_QueryPageSettings apply to each page.
            PrintForm.PrinterSettings.PrinterName = prtDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints only the form's client area, without its title
            ' bar or borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, in the order left, right, top, bottom. That gives
        ' 0.2 in on the left, 0.4 in at the top and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' These shared fields hold this form's name and the previous form's name at the moment
        ' P7_E opens.
        f_back = "P7_5_1"
        f_exit = "P7_5"
        P7_E.Show()
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    Private Sub lblAbsolute_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbsolute.LinkClicked
        ' Show is non-modal, unlike the About dialog, so this form stays usable while P7_5_1A is
        ' open.
        P7_5_1A.Show()
    End Sub

    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' Each button has a MouseEnter and MouseLeave pair that swaps its background between an "on"
    ''' and an "off" resource image to give a hover effect.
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
