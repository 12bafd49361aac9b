''' <summary>
''' Shows a fixed-layout window that takes its position, colours, background and title image from
''' shared ModGlobal settings and its project name from modCalib. After setup, only the OK and Print
''' buttons are visible. Every button click handler other than Print closes the form, and closing
''' also disposes it, so a closed instance cannot be shown again. Printing sends the chosen printer
''' to the PrintForm component, whose QueryPageSettings handler then sets margins and orientation
''' for each page. The remaining handlers swap each button's background image between its on and off
''' versions as the mouse enters and leaves.
''' </summary>
Public Class P6_44

    Private Sub P6_44_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position and appearance come from shared ModGlobal values, so other forms reading the
        ' same values open in the same place with the same look.
        Me.Location = New Point(ModGlobal.formLocationX, ModGlobal.formLocationY)
        Me.BackColor = ModGlobal.formBackColor
        Me.BackgroundImage = ModGlobal.formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = ModGlobal.formTitle
        lblProjectName.Text = modCalib.region_name
        ' Alpha 100 out of 255 makes the panel about 39% opaque, so the form's background image
        ' shows through the blue tint.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Runs last in Load, so the visibility flags it sets override any set in the designer.
        ButtonVisible()
    End Sub

    Private Sub P6_44_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close frees the form's controls and images straight away; any later use of
        ' this instance would hit a disposed object.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Back, Next, Return Main and Exit are hidden by ButtonVisible, but if they are shown they
        ' act the same as OK.
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hiding the button keeps it out of the printed image of the client area; it is shown
        ' again below even when the dialog is cancelled.
        btnPrint.Visible = False
        Dim PrintDLG As New System.Windows.Forms.PrintDialog
        Dim resultPrint As System.Windows.Forms.DialogResult = PrintDLG.ShowDialog()
        If resultPrint = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is carried over from the dialog, so other choices made there,
            ' such as copies, do not reach PrintForm.
            PrintForm.PrinterSettings.PrinterName = PrintDLG.PrinterSettings.PrinterName
            ' This mode prints only the client area, leaving out the title bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' These page settings are applied to each page as it prints. Landscape suits the form, which is wider
        ' (1014 px) than it is tall (732 px).
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Modal, so this form stays blocked until the About form is closed.
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index positioned at the keyword TELUM.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' To change which buttons the user sees, edit these flags, since no other code here sets
    ''' button visibility apart from the temporary hide during printing.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = False
        Me.btnPrint.Visible = True
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = False
        Me.btnNext.Visible = False
        Me.btnOK.Visible = True
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button has a MouseEnter and MouseLeave pair that swaps its matching on and off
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
