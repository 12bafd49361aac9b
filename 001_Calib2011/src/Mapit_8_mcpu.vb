''' <summary>
''' A wizard step in the map-it sequence that asks the user to choose between two options, stores
''' the choice in the shared hiliteTotalEmp flags, and opens the next screen. On load it positions
''' and styles itself from shared settings, shows only the Back, Next and Exit buttons, and checks
''' the radio button that matches the stored flag. Next checks that an option was chosen, writes the
''' flags, opens mapit_11_mcpu or Mapit_9_mcpu, records this screen in mapit_prior_screen and
''' closes. Back, Exit, Print, About and Help each follow their own fixed path.
''' </summary>
Public Class Mapit_8_mcpu

    'Initially the form will display the existing form configuration.
    Private Sub Mapit_8_mcpu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'INITIALIZE DISPLAY SETTINGS
        '
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = ModGlobal.formBackColor
        Me.BackgroundImage = ModGlobal.formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = ModGlobal.formTitle

        '
        'NAME THE PROJECT
        '
        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the form background
        ' shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        Call ButtonVisible()

        '
        'SET THE CURRENT SETTINGS TO THE PRESET SETTING
        '
        If hiliteTotalEmp(0) = True Then
            ' The two options are always set as opposites of each other, so the screen reopens
            ' showing the choice stored earlier in hiliteTotalEmp(0).
            _optMapIt_0.Checked = True
            _optMapIt_1.Checked = False
        ElseIf hiliteTotalEmp(0) = False Then
            _optMapIt_0.Checked = False
            _optMapIt_1.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Disposing on close means each Show of this form from another screen works with a freshly
    ''' built instance.
    ''' </summary>
    Private Sub Mapit_8_mcpu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        '
        'CHECK THAT RADIO BUTTONS HAVE BEEN CHECKED
        '
        If _optMapIt_0.Checked = False And _optMapIt_1.Checked = False Then
            ' Leaving here keeps the form open and leaves hiliteTotalEmp unchanged until the user
            ' chooses an option.
            MsgBox("You have not selected an option. Please select an option and then click Continue.", MsgBoxStyle.OkOnly, "TELUM")
            Exit Sub
        End If
        '
        'SET THE HILITETOTALEMP ARRAY TO DEFAULT VALUES
        '
        If _optMapIt_0.Checked = True Then
            ' Elements 0 and 1 are always written as a complementary pair, so exactly one of them
            ' is True after Next.
            hiliteTotalEmp(0) = True
            hiliteTotalEmp(1) = False
        ElseIf _optMapIt_0.Checked = False Then
            hiliteTotalEmp(0) = False
            hiliteTotalEmp(1) = True
        End If
        '
        'MOVE TO NEXT SCREEN
        '
        If hiliteTotalEmp(0) = True Then
            ' The branch depends on the flag just written: option 0 goes to mapit_11_mcpu and
            ' skips Mapit_9_mcpu, while option 1 goes to Mapit_9_mcpu.
            mapit_11_mcpu.Show()
        Else
            Mapit_9_mcpu.Show()
        End If
        ' The screen name is recorded before closing, so it is already set when the next form
        ' takes over.
        mapit_prior_screen = "mapit_8"
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        Mapit_7_mcpu.Show()
        Me.Close()

    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        'NOTHING CURRENTLY ASSOCIATED WITH THIS SCREEN

        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The print button is hidden while printing so it does not appear in the captured client
        ' area. It is shown again afterwards, whether or not the dialog was confirmed.
        btnPrint.Visible = False

        'CREATE PRINTER DIALOG AND CHECK USER'S RESPONSE
        Dim PrintDialog As New PrintDialog
        Dim DialogResult As Windows.Forms.DialogResult = PrintDialog.ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then

            'STORE PRINTER SELECTION AND PRINT
            PrintForm.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints only the form's client area, without the title
            ' bar or borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments are left, right, top and bottom in hundredths of an inch, so this
        ' gives 0.2 inch on the left, 0.4 inch at the top and none on the other sides. Together
        ' with landscape, this lets the wide form fit on the page.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Before closing, the exit screen is opened and told through f_back and f_exit which
        ' screen the user came from and which screen lies before it.
        P6_E.Show()
        f_back = "mapit_8"
        f_exit = "mapit_7"
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        Call frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        '
        'DISPLAY HELP : MUST BE INCLUDED ON ALL FORMS
        '
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
        '
    End Sub
    ''' <summary>
    ''' Only the navigation buttons this wizard step uses are shown. OK, Print and Return to Main
    ''' stay hidden while the form loads.
    ''' </summary>
    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub
    'TOOLTIPS - Rather than create a seperate tooltip control for each button, one has been created.
    '            Each button in this control simply toggles the image based on whether the mouse is hovering over it.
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
