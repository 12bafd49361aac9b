''' <summary>
''' Shows one screen in a chain of forms, styled on load from the shared ModGlobal settings and
''' labelled with the region name from modCalib. Load then leaves only Exit, Back and Next visible.
''' Next opens P6_10A, and Back opens mapit_14 or P6_58 depending on usingMapit(1). Exit stores
''' return targets in modCalib and opens P6_E. OK, Main, Next, Back and Exit all close this form,
''' and closing disposes it; the other handlers print the client area or swap button images on
''' hover.
''' </summary>
Public Class P6_10

    Private Sub P6_10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '//Set form border
        Me.Location = New Point(ModGlobal.formLocationX, ModGlobal.formLocationY)
        Me.BackColor = ModGlobal.formBackColor
        Me.BackgroundImage = ModGlobal.formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = ModGlobal.formTitle
        '//load Project Name
        Me.lblProjectName.Text = modCalib.region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through, so the centred background
        ' image still shows behind it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        '//Set Buttons' visibility
        Call ButtonVisible()

    End Sub

    Private Sub P6_10_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        ' Disposing on close means the next P6_10.Show() elsewhere gets a new default instance, so
        ' Load runs again and reapplies styling and button visibility.
        Me.Dispose()

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        'Open the next screen
        P6_10A.Show()
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        'Open the previous screen
        If usingMapit(1) = True Then
            mapit_14.Show()
        Else
            P6_58.Show()
        End If
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Print the screen

        btnPrint.Visible = False
        Dim printThisOne As New PrintDialog
        Dim printthis As DialogResult
        printthis = printThisOne.ShowDialog()
        If printthis = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog; the margins and landscape set in PrintForm_QueryPageSettings
            ' are kept.
            PrintForm.PrinterSettings.PrinterName = printThisOne.PrinterSettings.PrinterName
            ' The page margins and landscape orientation come from PrintForm_QueryPageSettings
            ' below, which runs while this call prints.
            PrintForm.Print(Me, PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so the page gets 0.2
        ' inch on the left, 0.4 inch at the top and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both names are stored before P6_E is shown, so they are already set when that form
        ' loads.
        modCalib.f_back = "P6_10"
        modCalib.f_exit = "mapit_14"
        P6_E.Show()

        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        'Open the About screen
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        'Open the Help screen
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

    End Sub

    ''' <summary>
    ''' Called from Load, so this visibility set is applied each time a fresh instance opens.
    ''' </summary>
    Private Sub ButtonVisible()
        '//Set Buttons' visibility

        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

#Region "Button Change"

    ''' <summary>
    ''' Each button below swaps between its on and off images on mouse enter and leave. The leave
    ''' image must match the button's normal look, or the button keeps its hover appearance.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

#End Region

#Region "btnNext"
    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

#End Region

#Region "btnBack"
    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

#End Region

#Region "btnReturnMain"
    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

#End Region

#Region "btnPrint"
    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

#End Region

#Region "btnExit"
    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

#End Region


End Class
