' A WinForms screen that takes its position, colours and images from shared variables and shows
' the region name. Load styles the form, then ButtonVisible leaves only the Exit and Back buttons
' showing. Back reopens mapit_12_mcpu and Exit opens P6_E; each then closes this form. Print asks
' for a printer and prints the form's client area in landscape, with the page set up by the
' QueryPageSettings handler. Mouse enter and leave handlers swap each button between its on and
' off images.
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Framework

Public Class mapit_15

    Private Sub mapit_15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Position, colour and images come from shared variables, so every screen that reads them
        ' opens in the same place with the same look.
        Location = New Point(formLocationX, formLocationY)
        BackColor = formBackColor
        BackgroundImage = formBackground
        BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the blue panel partly transparent, so the form
        ' background still shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()

    End Sub
    Private Sub mapit_15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed as soon as it closes, so a later Show needs a fresh instance.
        Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles btnNext.Click
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles btnBack.Click
        ' The previous screen is shown before this one closes, so a window stays open during the
        ' switch.
        mapit_12_mcpu.Show()        'back
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles btnPrint.Click
        With PrintForm
            ' The print button is hidden while printing so that it is left out of the printed
            ' image of the form.
            btnPrint.Visible = False
            Dim dPrint As New PrintDialog
            Dim dResult As DialogResult
            ' ShowDialog blocks until the user answers. Only OK prints, and Cancel skips straight
            ' to restoring the button.
            dResult = dPrint.ShowDialog
            If dResult = Windows.Forms.DialogResult.OK Then
                'Set the printer
                PrintForm.PrinterSettings.PrinterName = _
                          dPrint.PrinterSettings.PrinterName
                'Print
                PrintForm.Print(Me, _
                          Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
            End If
            ' This runs whether or not printing happened, so the button always comes back.
            btnPrint.Visible = True
        End With

    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins takes left, right, top and bottom in hundredths of an inch, so this gives 0.2
        ' inch on the left, 0.4 inch on the top and none elsewhere.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles btnExit.Click
        P6_E.Show()
        ' The shared variables are set to this screen and to mapit_12 after P6_E has been shown.
        f_back = "mapit_15"
        f_exit = "mapit_12"
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the compiled help file at its keyword index, looking up the keyword TELUM.
        Help.ShowHelp(CType(Me, Control), "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

#Region "Button Background Procedure"
    ''' <summary>
    ''' Only Exit and Back are left visible. OK, Next, Return Main and Print stay hidden, even
    ''' though their click and hover handlers are still wired.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' Each button gets a pair of handlers like these, which switch its background to the on image
    ''' when the mouse enters and back to the off image when it leaves.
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
#End Region
End Class
