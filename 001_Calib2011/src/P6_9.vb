' Shows a screen with the project name over a themed background, where the user can only print the
' screen or move on through Exit. On load it copies shared position, colour and image settings
' onto the form, and ButtonVisible then leaves Exit and Print as the only visible buttons. Print
' hides its own button, asks for a printer and prints the client area, while the QueryPageSettings
' handler sets up each page. Exit sets f_back and f_exit, opens P6_E and closes this form. Each
' button's mouse enter and leave handlers swap between its on and off images.
Imports Microsoft.VisualBasic
Imports System
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.ArcMapUI
Imports System.Windows.Forms
Imports Microsoft.Office.Interop


Public Class P6_9

    Private Sub P6_9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Load form settings

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 gives the panel a partly see-through blue tint over the
        ' form's background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Load runs after the designer has created the buttons, so their visibility can be set
        ' here.
        Call ButtonVisible()
        
    End Sub

    Private Sub P6_9_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing once the form has closed releases the form and its controls.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' OK, Next, Back and Return Main are hidden by ButtonVisible, but if shown, each would only
    ''' close this form without setting f_back or f_exit.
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


        ' The button is hidden so it does not appear in the printed image of the client area. It
        ' is shown again at the end, whether the dialog was confirmed or cancelled.
        btnPrint.Visible = False

        Dim d As New PrintDialog
        Dim d_result As DialogResult
        d_result = d.ShowDialog()

        If d_result = DialogResult.OK Then

            ' Only the printer name chosen in the dialog is passed on to PrintForm.
            PrintForm.PrinterSettings.PrinterName = d.PrinterSettings.PrinterName

            ' This option prints the client area without the title bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        
        btnPrint.Visible = True
        
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins and landscape are reapplied to every page, so earlier changes do not carry
        ' over.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' The margins set above are left 20, right 0, top 40 and bottom 0, in hundredths of an
        ' inch.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click


        ' Both values are set before P6_E.Show, so they already hold this form's name and "P6_6"
        ' when P6_E loads.
        f_back = "P6_9"
        f_exit = "P6_6"
        ' Show is modeless, so P6_E stays open after this form closes on the next line.
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index at the entry "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = False


    End Sub

    ''' <summary>
    ''' Each pair of MouseEnter and MouseLeave handlers gives a button a hover effect by swapping
    ''' its background between the matching _on and _off resources.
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
