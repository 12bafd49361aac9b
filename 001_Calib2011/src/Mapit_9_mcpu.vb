''' <summary>
''' A wizard step form that offers two options and stores the choice in the shared hiliteTotalHH
''' flags. Load restores the earlier choice. Continue writes the choice back, opens mapit_12_mcpu or
''' Mapit_14, and closes this form. Back reopens Mapit_8_mcpu, and Exit opens P6_E after setting the
''' shared f_back and f_exit names. Closing always disposes the form, and the remaining handlers
''' print its client area and swap button images on hover.
''' </summary>
Public Class Mapit_9_mcpu
    Private Sub Mapit_9_mcpu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' Alpha 100 of 255 makes the panel partly transparent over the centred background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Button visibility is fixed here, and no other shown code changes it apart from the print
        ' handler.
        ButtonVisible()
       
        ' hiliteTotalHH(0) is Boolean, so one of the two branches always runs and load always
        ' preselects exactly one option.
        If hiliteTotalHH(0) = True Then
            _optMapIt_0.Checked = True
            _optMapIt_1.Checked = False
        ElseIf hiliteTotalHH(0) = False Then
            _optMapIt_0.Checked = False
            _optMapIt_1.Checked = True

        End If

    End Sub

    Private Sub Mapit_9_mcpu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means the next Show of the default instance builds a new form, whose
        ' Load reads the shared flags again.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' This guard stops the flags from being written when neither option is checked.
        If _optMapIt_0.Checked = False And _optMapIt_1.Checked = False Then
            MsgBox("You have not selected an option. Please select an option and then click Continue.", , "TELUM")
            Exit Sub
        End If

        ' Both entries are written so exactly one is True. For example, choosing option 1 stores
        ' (False, True).
        If _optMapIt_0.Checked = True Then
            hiliteTotalHH(0) = True
            hiliteTotalHH(1) = False
        ElseIf _optMapIt_0.Checked = False Then
            hiliteTotalHH(0) = False
            hiliteTotalHH(1) = True
        End If

        ' The route depends only on entry 0: True leads to mapit_12_mcpu, and False leads to
        ' Mapit_14.
        If hiliteTotalHH(0) = True Then
            mapit_12_mcpu.Show()
        Else
            Mapit_14.Show()
        End If

        ' This is set before Close so that it holds this screen's name once the next screen is
        ' showing.
        mapit_prior_screen = "mapit_9"
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        Mapit_8_mcpu.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden so it does not appear on the printed page. It is shown again below
        ' whether or not the dialog was confirmed.
        Me.btnPrint.Visible = False


        Dim PDialog As PrintDialog = New PrintDialog()
        Dim DR As DialogResult = PDialog.ShowDialog()


        If DR = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied from the dialog. Page layout comes from the
            ' QueryPageSettings handler.
            PrintForm.PrinterSettings.PrinterName = PDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments are left, right, top and bottom in hundredths of an inch, giving
        ' 0.2 inch on the left, 0.4 inch on top and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        P6_E.Show()
        ' These names are stored in shared fields before this form closes.
        f_back = "mapit_9"
        f_exit = "mapit_8"

        Me.Close()
    End Sub


    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' This opens the help file's keyword index at the "TELUM" entry.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub


    ''' <summary>
    ''' OK and Main Menu are hidden on this step, so only Back, Next, Print and Exit are available.
    ''' </summary>
    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False

        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False


    End Sub
    ''' <summary>
    ''' Each button has an Enter/Leave pair that swaps between its "on" and "off" resource images.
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


End Class
