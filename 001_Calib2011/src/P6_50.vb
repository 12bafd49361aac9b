''' <summary>
''' A single results screen that positions and themes itself from shared form settings on load,
''' writes the region name into its label and leaves only the OK and Print buttons showing. Print
''' hides its own button, lets the user pick a printer and prints the form's client area in
''' landscape, with margins supplied by the page-settings handler. Every navigation button just
''' closes the form, and the closed handler disposes it. Mouse enter and leave handlers swap each
''' button between its highlighted and normal images.
''' </summary>
Public Class P6_50

Private Sub P6_50_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
  
    'Set the form's properties
    Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
    Me.BackColor = formBackColor
    Me.BackgroundImage = formBackground
    Me.BackgroundImageLayout = ImageLayout.Center
    picTitle.Image = formTitle
  
    'Populate the field
    lblProjectName.Text = region_name

    ' Alpha 100 of 255 makes the blue panel (red 34, green 69, blue 138) about 39% opaque, so the
    ' form's background shows through it.
    pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

    'Call the visible button subroutine
    Call ButtonVisible()

End Sub

''' <summary>
''' Every navigation button only calls Close, so this handler is the one place the form is torn
''' down.
''' </summary>
Private Sub P6_50_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    'Unloads the form from the memory so that when you clicked back on the button it will load the form freshly instead of from the memory
    Me.Dispose()

End Sub

Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    Me.Close()

End Sub

''' <summary>
''' Next, Back, Return Main and Exit all behave exactly like OK, but ButtonVisible hides them, so on
''' screen only OK reaches Close.
''' </summary>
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

    'FIRST remove the button : 
    btnPrint.Visible = False

    ' The button was hidden first so it does not show up in the printed image of the form.
    Dim LocalPrintDialog As New PrintDialog ' declare and instantiate a new print dialog
    Dim DialogResponse As DialogResult ' variable to hold the response

    DialogResponse = LocalPrintDialog.ShowDialog() ' open the dialog
    ' On Cancel nothing is printed, but the button is still shown again below.
    If DialogResponse = Windows.Forms.DialogResult.OK Then ' test for OK
        ' Only the printer choice is copied from the dialog; the margins and landscape setting
        ' in PrintForm_QueryPageSettings are kept.
        PrintForm.PrinterSettings.PrinterName = LocalPrintDialog.PrinterSettings.PrinterName
        ' The client-area-only option leaves the title bar and borders out of the printout.
        PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly) ' print the form
    End If

    'Then show the button again
    btnPrint.Visible = True

End Sub

''' <summary>
''' Raised before each page is printed: Margins takes left, right, top and bottom, so this gives 0.2
''' inch on the left, 0.4 inch at the top and none on the right or bottom.
''' </summary>
Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
    'Set landscape :
    ' Margins are in hundredths of an inch.
    e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
    e.PageSettings.Landscape = True
End Sub

Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

    Me.Close()

End Sub

Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

    ' Shown modally, so this form does not respond until the About form closes.
    frmAbout.ShowDialog()

End Sub

Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

    ' Opens the keyword index of the compiled help file with "TELUM" as the keyword to look up.
    Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

End Sub

''' <summary>
''' Only Print and OK end up visible, but the hidden buttons keep their click and hover handlers, so
''' showing one here is enough to make it work.
''' </summary>
Private Sub ButtonVisible()

    btnExit.Visible = False
    btnPrint.Visible = True
    btnReturnMain.Visible = False
    btnBack.Visible = False
    btnNext.Visible = False
    btnOK.Visible = True

End Sub

#Region "Button Effect"

''' <summary>
''' Each enter handler sets the "on" image and its leave partner restores the "off" image, and the
''' pair must name the same button and images, or the button stays highlighted after the pointer
''' leaves.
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

''' <summary>
''' The print button is hidden while printing, so its leave image may not be restored until the
''' pointer next enters and leaves it.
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

#End Region

End Class
