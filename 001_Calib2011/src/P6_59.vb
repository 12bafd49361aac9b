' Shows a read-only form that takes its position, colours and images from shared settings and
' shows the region name. At load, only the OK and Print buttons are made visible. Every navigation
' button just closes the form, and the form disposes itself once closed. Printing sends an image
' of the form to the printer picked in the dialog, and the page handler sets each page to
' landscape. Mouse-enter and mouse-leave handlers swap each button between its on and off images.
Imports System.Drawing.Printing

Public Class P6_59

    Private Sub P6_59_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Location, colours and images come from values defined outside this class, so forms that
        ' read them share one look.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        
        picTitle.Image = formTitle

        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through, so the form background
        ' shows behind it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Button visibility is set here, at load time, so it is in place before the form is first
        ' shown.
        ButtonVisible()

    End Sub

   
    Private Sub P6_59_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Disposing after close releases the form's controls and handles right away instead of
        ' waiting for collection.
        Me.Dispose()
    End Sub

    'OK button
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'To close the Table
        Me.Close()
    End Sub
    'Next Button
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        'To close the Table
        Me.Close()
    End Sub

    'Back button
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        'To close the Table
        Me.Close()
    End Sub
    'Main menu button click
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        'To close the Table
        Me.Close()
    End Sub

    'Print button
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click


        btnPrint.Visible = False
        Dim dlgPrint As System.Windows.Forms.PrintDialog = New PrintDialog
        Dim drResult As System.Windows.Forms.DialogResult = dlgPrint.ShowDialog()
        If drResult = System.Windows.Forms.DialogResult.OK Then

            ' Only the printer name is copied from the dialog, so other choices made there, such
            ' as copies, are not passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = dlgPrint.PrinterSettings.PrinterName
            ' The print option is passed as the numeric value 0, and the page layout comes from
            ' the QueryPageSettings handler below.
            PrintForm.Print(Me, CType(0, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption))
        End If
        btnPrint.Visible = True


    End Sub

    ''' <summary>
    ''' PrintForm raises this before a page is printed; the Margins arguments are left, right, top,
    ''' bottom, so the left margin gets 20 and the top gets 40.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, so 20 and 40 are 0.2 and 0.4 inch.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
  
    ' to close the Teltum
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    'About label link
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Shown modally, so this form cannot be used until the About form is closed.
        frmAbout.ShowDialog()
    End Sub
    'Help label link
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file is opened by name only, at its keyword index with TELUM as the keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ' Buttons visibility
    Private Sub ButtonVisible()
        ' Only OK and Print stay visible; the hidden buttons keep their handlers, which all close
        ' the form.
        btnExit.Visible = False
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub
'*****************************************************
    ' BUTTON IMAGE PROPERY CHANGES
'******************************************************
    'OK Button
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each Enter handler sets the on image and the matching Leave handler restores the off
        ' image, so a button returns to its resting look when the pointer leaves.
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
        ' Exit is hidden at load, so these images only show if the button is made visible.
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
