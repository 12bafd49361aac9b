''' <summary>
''' Form that shows a region's title over a shared background and offers Exit, OK, print, About and
''' Help actions. On load it takes its position, colours, images and title text from shared values,
''' then ButtonVisible decides which navigation buttons appear. The OK, Next, Back and Main Menu
''' buttons all just close the form. Exit first stores two form codes in shared variables and shows
''' P6_E before closing. Printing hides the print button, asks for a printer, and prints the form's
''' client area using the page settings supplied by PrintForm_QueryPageSettings. Mouse enter and
''' leave handlers swap each button between its highlighted and plain image.
''' </summary>
Public Class P6_11A

    Private Sub P6_11A1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colour and images come from shared variables, so every form that reads them
        ' opens in the same place with the same look.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        'Title
        Me.lblProjectName.Text = region_name

        'Background
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs last in Load, so the button layout it sets is the one the user first sees.
        Call ButtonVisible()

    End Sub

    Private Sub P6_11A1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close frees the form's controls and images. Any later use of this same
        ' instance would find it disposed.
        Me.Dispose()
    End Sub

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

        'Make PrintScreen form button invisible
        Me.btnPrint.Visible = False

        'Print the form
        Dim PrintDialog As PrintDialog = New PrintDialog()
        ' ShowDialog blocks until the user picks OK or Cancel. On Cancel nothing prints, but the
        ' button is still made visible again below.
        Dim report As DialogResult = PrintDialog.ShowDialog()

        If report = Windows.Forms.DialogResult.OK Then
            ' The printer chosen in the dialog is copied to PrintForm; otherwise PrintForm would
            ' print to its own printer setting.
            PrintForm.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
            ' Captures only the client area, without the title bar or borders. Because the print
            ' button was hidden first, it does not appear in the printout.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        'Make PrintScreen form button visible
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set Printer Properties
        ' Margins are in hundredths of an inch, so the left margin is 0.2 in and the top is 0.4
        ' in.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' PrintForm raises this event before each page, so every page gets these margins and
        ' landscape orientation.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared strings are set before P6_E.Show, so they already hold these codes when P6_E
        ' loads.
        f_back = "P6_11a"
        f_exit = "P6_10a"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, looking up the keyword "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Leaves only Exit and OK visible; Print, Main Menu, Back and Next stay hidden although their
    ''' handlers remain wired.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = False
        Me.btnNext.Visible = False
        Me.btnOK.Visible = True
    End Sub

#Region "Button Image Interaction"

    ''' <summary>
    ''' Each button has an enter/leave pair: entering shows the "on" image and leaving restores the
    ''' "off" image, giving a hover highlight.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        Me.btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

#End Region

End Class
