''' <summary>
''' A wizard step that asks whether to highlight the largest zone and stores the answer in the
''' shared hiliteLargestZone flags. On load it takes its position, colours and images from shared
''' form settings, then checks the radio button matching flag 0. Next writes the choice back and
''' routes to mapit_10_mcpu or Mapit_8_mcpu depending on it. Back, Exit and Next each record a
''' screen name in shared strings before closing. Other handlers print the client area, open the
''' about and help views, and swap each button's image on hover.
''' </summary>
Public Class Mapit_7_mcpu

    Private Sub Mapit_7_mcpu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' Alpha 100 of 255 makes the panel a partly see-through blue over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()


        ' The Boolean ElseIf covers every remaining case, so exactly one radio button ends up
        ' checked and the form mirrors flag 0 as it was left.
        If hiliteLargestZone(0) = True Then
            _optMapIt_0.Checked = True
            _optMapIt_1.Checked = False

        ElseIf hiliteLargestZone(0) = False Then
            _optMapIt_0.Checked = False
            _optMapIt_1.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Dispose after closing means a later Show on this form gets a fresh instance, which runs Load
    ''' again and re-reads the flags.
    ''' </summary>
    Private Sub Mapit_7_mcpu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' Flags 0 and 1 are always written as opposites, so only flag 0 needs to be tested below.
        If _optMapIt_0.Checked = True Then
            hiliteLargestZone(0) = True
            hiliteLargestZone(1) = False
        ElseIf _optMapIt_0.Checked = False Then
            hiliteLargestZone(0) = False
            hiliteLargestZone(1) = True

        End If

        ' Checking the first option (flag 0 True) goes to mapit_10_mcpu, and the second option
        ' goes to Mapit_8_mcpu.
        If hiliteLargestZone(0) = True Then
            mapit_10_mcpu.Show()
        Else
            Mapit_8_mcpu.Show()
        End If


        ' The next screen is shown before this form closes, and this name is recorded alongside
        ' it.
        mapit_prior_screen = "mapit_7"
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        mapit_13.Show()

        ' Back opens mapit_13 but records "P6_56" as the prior screen, not "mapit_7".
        mapit_prior_screen = "P6_56"


        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click


        ' Hiding the button keeps it out of the printed image, and it is shown again below whether
        ' or not the dialog was confirmed.
        btnPrint.Visible = False
        Dim printDiag As New PrintDialog
        Dim diagRes As DialogResult = printDiag.ShowDialog()
        If diagRes = DialogResult.OK Then
            ' Only the printer name is taken from the dialog, so the margins and landscape setting
            ' in PrintForm_QueryPageSettings stay in force.
            PrintForm.PrinterSettings.PrinterName = printDiag.PrinterSettings.PrinterName

            ' Only the form's client area is printed, so the window border and title bar are left
            ' out.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If
        btnPrint.Visible = True


    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch in left, right, top, bottom order, giving 0.2 inch
        ' on the left and 0.4 inch on the top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' The target form is shown first, and the two route strings are set afterwards.
        P6_E.Show()
        f_back = "mapit_7"
        f_exit = "mapit_13"

        Me.Close()

    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' ShowDialog blocks this form until the about box is closed.
        frmAbout.ShowDialog()

    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the compiled help file at its keyword index, with "TELUM" as the starting keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ''' <summary>
    ''' Only Back, Next, Print and Exit are shown on this step, so the OK and return-to-main
    ''' handlers cannot be reached while these settings hold.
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
    ''' Each hover pair swaps a button between its "on" and "off" images, and leaving always
    ''' restores the "off" one.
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
