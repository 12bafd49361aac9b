''' <summary>
''' A screen in a chain of forms that styles itself from shared appearance globals on load and shows
''' only its Exit, Return-to-main and Back buttons. Back runs find_screen_name with f_back and
''' closes. Return-to-main writes "p0_2" to progress.txt, starts Telum2011.exe hidden and ends this
''' process. Exit writes f_exit to progress3.txt, calls CleanDatabase and exits. Closing always
''' disposes the form, and mouse hover swaps each button between its on and off images.
''' </summary>
Public Class P6_E

    Private Sub P6_E_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set form properties 
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' Alpha 100 out of 255 makes the panel semi-transparent, so the background image shows
        ' through the blue tint.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Runs after the styling so the button layout comes last; the OK, Next and Print buttons
        ' are hidden here even though their handlers remain wired.
        Call ButtonVisible()
    End Sub

    Private Sub P6_E_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form as soon as it closes, so the instance is not kept for reuse.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' f_back is passed to find_screen_name while this form is still open, and only then does
        ' the form close.
        find_screen_name(f_back)
        Me.Close()
    End Sub

    Friend Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Dim filename As String
        Dim FileNum As Integer

        'change to progress3.txt if only do DB rollback 
        filename = app_path & "\TELUM_SYS\progress.txt"

        FileNum = FreeFile
        ' Any existing progress file is deleted first, so after this block it holds exactly the
        ' one line "p0_2".
        If Dir(filename) <> "" Then Kill(filename)
        FileOpen(FileNum, filename, OpenMode.Output)
        PrintLine(FileNum, "p0_2") '<-- login form
        FileClose(FileNum)

        ' The executable in app_path is started with its window hidden, and this process then ends
        ' through Application.Exit.
        Shell(app_path & "\Telum2011.exe SESSION=3663346211476290", AppWinStyle.Hide)

        Application.Exit()

        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The Print button is hidden so it does not appear in the printed window image. It is
        ' shown again whether the dialog was confirmed or cancelled.
        btnPrint.Visible = False
        Dim dlgPrint As New PrintDialog()
        Dim result As System.Windows.Forms.DialogResult = dlgPrint.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog; other choices made in it are not
            ' applied to PrintForm.
            PrintForm.PrinterSettings.PrinterName = dlgPrint.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch in the order left, right, top, bottom: 0.2 inch
        ' left, 0.4 inch top, none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        'allow user to come back to CRF
        Dim FileNum As Integer
        FileNum = FreeFile()
        ' OpenMode.Output replaces any earlier contents, so progress3.txt ends up with only the
        ' current f_exit value. It is written before CleanDatabase runs and the process exits.
        FileOpen(FileNum, app_path & "\TELUM_SYS\progress3.txt", OpenMode.Output)
        PrintLine(FileNum, f_exit)
        FileClose(FileNum)

        CleanDatabase()
        Application.Exit()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' open the frmAbout modal window
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index at the entry "TELUM", with this form as the parent.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        ' Exit, Return-to-main and Back are the only ways off this screen; btnPrint_Click also
        ' toggles Print visibility temporarily.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = True
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False
    End Sub

    'change Button color when mouse enter and leave
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button has a matching Enter/Leave pair that switches between its "_on" and "_off"
        ' resource images.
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
