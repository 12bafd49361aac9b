''' <summary>
''' A step form in a sequence of screens. On load it takes its position, colours, images and project
''' name from shared globals, then shows only the Back, Next and Exit buttons. Next writes the
''' following step name to a progress file, calls CleanDatabase, starts Forecast2011.exe in a hidden
''' window and ends this program. Back reopens P6_15, and Exit opens P6_E after storing both form
''' names in globals. Mouse enter and leave handlers swap each button between its on and off images.
''' </summary>
Public Class P6_62

    Private Sub P6_62_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Placement and look come from shared globals, so every step form opens at the same spot
        ' with the same styling.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        'transparent content background
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' ButtonVisible runs after the styling is applied and decides which navigation buttons
        ' this step offers.
        Call ButtonVisible()

    End Sub

    Private Sub P6_62_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close drops this instance, so the next reference to the default form
        ' instance builds a new one.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Dim filenum As Integer
        ' FreeFile returns a file number not in use, which FileOpen, PrintLine and FileClose below
        ' all share.
        filenum = FreeFile()
        ' The old progress file is removed first, so afterwards it holds only the step name
        ' written below.
        If Dir(app_path & "\TELUM_SYS\progress4.txt") <> "" Then
            Kill(app_path & "\TELUM_SYS\progress4.txt")
        End If
        FileOpen(filenum, app_path & "\TELUM_SYS\progress4.txt", OpenMode.Output)
        ' PrintLine writes "P7_1" plus a line break. The file is closed before the other program
        ' starts, so its contents are on disk by then.
        PrintLine(filenum, "P7_1")
        FileClose(filenum)

        'delete all global calib project
        CleanDatabase()

        ' Shell returns without waiting, so this program exits while Forecast2011.exe keeps
        ' running hidden with the session argument.
        Shell(app_path & "\Forecast2011.exe" & " SESSION=3663346211476290", AppWinStyle.Hide)

        Application.Exit()
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        ' The previous step form is shown before this one closes.
        P6_15.Show()
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The print button is hidden so it is left out of the printed image. It comes back
        ' afterwards, whether or not the user printed.
        btnPrint.Visible = False

        Dim myPrintDialog As New PrintDialog
        Dim result As DialogResult = myPrintDialog.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. Page layout comes from
            ' QueryPageSettings below.
            PrintForm.PrinterSettings.PrinterName = myPrintDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me)
        End If

        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch in the order left, right, top, bottom: 0.2 inch on
        ' the left, 0.4 inch on top, none elsewhere.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        P6_E.Show()
        ' Both globals are set before this form closes, so P6_E can read which forms to go to.
        f_back = "P6_62"
        f_exit = "P6_15"
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file name is a relative path, so it is found from the current directory and
        ' opened at the keyword index for "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        ' OK, Print and Main Menu stay hidden on this step, so their click handlers cannot be
        ' reached unless this changes.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each pair of hover handlers shows the "on" image while the pointer is over a button and
        ' restores the "off" image when it leaves.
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
