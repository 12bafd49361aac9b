''' <summary>
''' Shows one step of a form sequence that asks a yes/no question and keeps the answer in the shared
''' yn_TIPU_input value: 0 for yes, 1 for no. On load the form takes its position, colour and images
''' from shared settings. It then sets the radio buttons from that value, so coming back to this
''' form shows the earlier answer. Next writes the value and opens P7_19 for yes or P7_17_2 for no.
''' Back opens P7_17, and Exit opens P7_E after setting f_back and f_exit. The other handlers print
''' the client area and swap button images on hover.
''' </summary>
Public Class P7_18_1

    Private Sub P7_18_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        lblProjectName.Text = region_name ' active project name
        ' An alpha of 100 out of 255 makes the panel partly transparent, so the form's background
        ' shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' ButtonVisible runs before LoadForm, but neither reads what the other sets, so their
        ' order does not change the result.
        ButtonVisible()
        LoadForm()
    End Sub

    Private Sub P7_18_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub


    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' If neither radio is checked, Next does nothing and the form stays open. This happens
        ' when yn_TIPU_input held neither 0 nor 1 at load.
        If radYes.Checked = True Then
            yn_TIPU_input = 0
            P7_19.Show()
            Me.Close()
        ElseIf radNo.Checked = True Then
            ' This branch sets the value after Show, while the yes branch sets it before. Keep
            ' this in mind if P7_17_2 reads yn_TIPU_input while it loads.
            P7_17_2.Show()
            yn_TIPU_input = 1
            Me.Close()
        End If

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_17.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' hide buttons while printing
        btnPrint.Visible = False

        Dim printdlg As New System.Windows.Forms.PrintDialog
        Dim dlgresult As System.Windows.Forms.DialogResult

        ' The printer is only used if the user confirms with OK. Cancelling skips printing but
        ' still reaches the line that shows the button again.
        dlgresult = printdlg.ShowDialog  ' open printer dialog box

        ' ensure print menu selection
        If dlgresult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape set in PrintForm_QueryPageSettings
            ' are kept.
            PrintForm.PrinterSettings.PrinterName = printdlg.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints the inside of the form without its title bar or
            ' borders. btnPrint was hidden above, so it does not appear on the page.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' set left,right, top and bottom margins of page (unit 100 inch)
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' The margins above are in hundredths of an inch, so 20 and 40 give 0.2 inch on the left
        ' and 0.4 inch at the top.
        e.PageSettings.Landscape = True
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_18_1" ' remember last form for back key
        f_exit = "P7_14" 'disallow back error trap pass any non-blank value
        ' Both globals are set before P7_E is shown, so their values are already in place when
        ' that form loads.
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' ShowDialog is modal, so this form waits until the about form is closed.
        frmAbout.ShowDialog()  'open about Telum form
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub


    Private Sub LoadForm()
        ' For any other value both radios keep their designer state. That is the case where Next
        ' does nothing.
        If yn_TIPU_input = 0 Then
            radYes.Checked = True
        ElseIf yn_TIPU_input = 1 Then
            radNo.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Only Exit, Back and Next are shown on this form. Print, Main Menu and OK start hidden, so
    ''' their click and hover handlers below only matter if one of them is made visible.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub


    ''' <summary>
    ''' Each button has a pair of Enter and Leave handlers that swap between its on and off images.
    ''' Leave restores the off image when the pointer goes away.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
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

    ''' <summary>
    ''' btnPrint is hidden by ButtonVisible at load and again while printing, so these images show
    ''' only when it is visible.
    ''' </summary>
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
