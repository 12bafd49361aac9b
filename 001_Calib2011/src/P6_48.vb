''' <summary>
''' Shows the current region name on a styled screen that offers only an OK button and a Print
''' button, and closes when a navigation button is clicked. Load applies position, colours and
''' images taken from values declared outside this class, then ButtonVisible chooses which buttons
''' appear. Printing asks for a printer and then prints the form's client area through the
''' PowerPacks PrintForm component, whose QueryPageSettings handler sets each page to landscape with
''' fixed margins. Mouse enter and leave handlers swap each button's image between its on and off
''' resource images.
''' </summary>
Public Class P6_48

#Region "Loading/Closing form"
    Private Sub P6_48_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours and images come from values outside this class, so they must be set
        ' before the form loads.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = Windows.Forms.ImageLayout.Center

        picTitle.Image = formTitle
        lblProjectName.Text = modCalib.region_name

        ' An alpha of 100 out of 255 leaves the panel partly transparent, so the form's background
        ' image shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Visibility is set after styling; this fixes which navigation buttons the user can reach.
        ButtonVisible()

    End Sub
    Private Sub P6_48_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Once disposed, this instance cannot be shown again, so reopening the screen needs a new
        ' instance.
        Me.Dispose()
    End Sub

#End Region

#Region "Control Button procedures"
    ''' <summary>
    ''' Every navigation button only closes this form; nothing here chooses a following screen.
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
        ' Hiding the button keeps it out of the printed image. It is shown again afterwards,
        ' whether the dialog was confirmed or cancelled.
        Me.btnPrint.Visible = False
        Dim c As New PrintDialog()
        Dim z As DialogResult
        z = c.ShowDialog()
        ' at this point the dialog is displayed and user can set printer parameters.
        If z = DialogResult.OK Then
            ' Only the printer name is carried over from the dialog, so other choices made there,
            ' such as copies, are not applied.
            Me.PrintForm.PrinterSettings.PrinterName = c.PrinterSettings.PrinterName
            ' Prints an image of the form's client area only, without the title bar or borders.
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch and are given as left, right, top, bottom: 0.2 inch
        ' left, 0.4 inch top, and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' The handler runs for each page, so every printed page comes out landscape.
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index at the given keyword, with this form as the parent.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ''' <summary>
    ''' Only OK and Print are shown. The Back, Next, Main menu and Exit click handlers stay wired,
    ''' but they cannot be reached while those buttons are hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

#End Region

#Region "Button Mouse enter/leave images"

    ''' <summary>
    ''' Each button swaps between its on image and its off image as the pointer enters and leaves
    ''' it.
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
