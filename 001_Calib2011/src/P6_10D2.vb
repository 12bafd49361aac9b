''' <summary>
''' Styles a window from shared values when it loads, then leaves only the OK button visible on its
''' toolbar. Clicking OK shows the P6_10D1 form and closes this one, while Next, Back, main-menu and
''' Exit each just close it. Printing sends the form's client area to the printer chosen in a print
''' dialog, and the page setup comes from the QueryPageSettings event. Each toolbar button switches
''' between an on image and an off image as the mouse enters and leaves it.
''' </summary>
Public Class P6_10D2

    ''' <summary>
    ''' The styling runs first and the button setup runs last, so ButtonVisible decides the final
    ''' toolbar state whatever the designer set.
    ''' </summary>
    Private Sub P6_10D2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*****User Form Setup*****
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through, so the background image
        ' shows through the blue tint.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        '*****Toolbar Buttons Control*****
        ButtonVisible()
    End Sub

    Private Sub P6_10D2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close frees the form's resources, and a later use of the default instance
        ' creates a new form, which runs Load again.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Show comes first so that the next form is open before this one closes and disposes
        ' itself.
        P6_10D1.Show()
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
        ' The button is hidden during printing so it does not appear in the captured image. It is
        ' shown again afterwards whether or not the dialog was confirmed.
        btnPrint.Visible = False
        Dim MyDialog As New PrintDialog()
        Dim result As DialogResult = MyDialog.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            ' Only the printer name is copied from the dialog, so other choices made there, such
            ' as the number of copies, are not passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = MyDialog.PrinterSettings.PrinterName
            ' This option prints only the client area, leaving out the title bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Print Setup
        ' Margins are in hundredths of an inch, so Left 20 is 0.2 inch and Top 40 is 0.4 inch.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' The settings are applied each time a page is queried, so landscape holds for every page
        ' of the job.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        'Show About Us
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        'Show Help file
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Called from Load, it leaves OK as the only visible toolbar button, so Print, Exit and the
    ''' navigation buttons cannot be clicked after loading.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

    ''' <summary>
    ''' Each Enter handler pairs with a Leave handler that restores the off image, so a button shows
    ''' its on image only while the pointer is over it.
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
