''' <summary>
''' A Windows Forms screen in a yes/no sequence of screens, sized and styled from shared settings
''' when it loads. At load only the Exit, Back and Next buttons are visible. Next opens P7_8_4 when
''' radYes is checked, or records this form's name in prior_screen and opens P7_13 when radNo is
''' checked. Every navigation handler shows its target form before closing this one, and Exit first
''' stores a back target and an exit target in the shared f_back and f_exit variables. The print
''' handler hides its own button while the client area is captured, and each mouse handler swaps a
''' button between its on and off images.
''' </summary>
Public Class P7_26_1
#Region "Form Events"
    Private Sub P7_26_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LOAD form objects such as text,images, etc.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name 'Project name
        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the background image
        ' still shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138) 'Set color and transparency

        ' ButtonVisible sets which navigation buttons this screen shows; LoadForm has no body, so
        ' calling it changes nothing.
        Call ButtonVisible()
        Call LoadForm()
    End Sub
    Private Sub P7_26_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it has closed.
        Me.Dispose()
    End Sub
#End Region
#Region "Button Events"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' If neither option is checked, no next form opens, but the form still closes below.
        If radYes.Checked = True Then
            P7_8_4.Show()
        ElseIf radNo.Checked = True Then
            ' Only the No branch sets prior_screen, so the Yes branch leaves whatever value an
            ' earlier screen stored.
            prior_screen = "P7_26_1"
            P7_13.Show()
        End If
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_2A.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Hiding the button keeps it out of the printed image; it is made visible again below
        ' whether or not the dialog was confirmed.
        btnPrint.Visible = 0

        Dim dlgprint As New PrintDialog

        'Display the Print dialog and get the answer returned when it closes.
        Dim answer As DialogResult = dlgprint.ShowDialog()

        If answer = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and orientation set
            ' in PrintForm_QueryPageSettings still apply.
            PrintForm.PrinterSettings.PrinterName = dlgprint.PrinterSettings.PrinterName
            ' This option prints only the form's client area, without the title bar or border.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = 1
    End Sub
    ''' <summary>
    ''' Runs for each page that PrintForm prints.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        '-----------------------------------------------------------------------------------------
        'Define Print settings
        '-----------------------------------------------------------------------------------------
        'Default file settings without the print dialog control
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Hands P7_E this screen's name and P7_2 before it is shown.
        f_back = "P7_26_1"
        f_exit = "P7_2"
        P7_E.Show()
        Me.Close()
    End Sub
#End Region
#Region "LinkLabel Events"
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file name is relative, so it resolves against the current working directory.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
#End Region
#Region "Procedures"
    Private Sub ButtonVisible()
        ' Visible is Boolean, so 1 converts to True and 0 converts to False.
        btnExit.Visible = 1
        btnPrint.Visible = 0
        btnReturnMain.Visible = 0
        btnBack.Visible = 1
        btnNext.Visible = 1
        btnOK.Visible = 0

    End Sub
    Private Sub LoadForm()
    End Sub
#End Region
#Region "Mouse Events"
    ''' <summary>
    ''' Each MouseEnter handler shows a button's _on image and its matching MouseLeave handler
    ''' restores the _off image.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.Resources.exit_off
    End Sub
#End Region
End Class
