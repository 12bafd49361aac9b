' A step form in a sequence of forms. On load it takes its position, colours, images and project
' name from shared values, and it shows only the Exit and Back buttons. Back reopens P6_10C with
' its Next and report buttons set by whether a report file exists, Report opens P6_12, and Exit
' opens P6_E after recording form names in shared values. Print sends the form's client area to a
' chosen printer in landscape. Each navigation handler shows the other form before closing this
' one, and closing disposes it.
Imports System.Drawing.Printing
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.Geoprocessor

Public Class P6_11
    Private Sub P6_11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Position and look come from shared values rather than the designer, so changing those
        ' values changes this form too.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Only Exit and Back end up visible, so the Print, OK, Next and Return Main handlers run
        ' only if this method is changed.
        Call ButtonVisible()


    End Sub

    Private Sub P6_11_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Because the form is disposed on close, the default instance is created again, and Load
        ' runs again, the next time P6_11 is shown.
        Me.Dispose()
    End Sub

    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        ' Show comes before Close, and Close then disposes this form through FormClosed.
        P6_12.Show()
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim rpt As String
        rpt = app_path & "\TELUM_SYS\regressreport.txt"
        ' Dir returns an empty string when no file matches. If the file exists, P6_10C offers Next
        ' and turns off its report button; if it does not, the reverse.
        If Dir(rpt) <> "" Then
            P6_10C.btnNext.Enabled = True
            P6_10C.cmdReport.Enabled = False
        Else
            P6_10C.btnNext.Enabled = False
            P6_10C.cmdReport.Enabled = True
        End If
        P6_10C.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Hiding the button keeps it off the printed image of the form. It is shown again whether
        ' or not the dialog was accepted.
        btnPrint.Visible = False

        Dim thisDialog As New PrintDialog
        Dim rDialog As DialogResult = thisDialog.ShowDialog()
        If rDialog = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog, so other choices made there are not
            ' passed on.
            PrintForm.PrinterSettings.PrinterName = thisDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch: 0.2 inch on the left,
        ' 0.4 inch at the top, and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        ' Records this form's name and P6_10 in shared values, which outlive this form once it
        ' closes.
        f_back = "P6_11"
        f_exit = "P6_10"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index at the TELUM entry. The file is found by its
        ' relative name.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False

    End Sub

    Private Sub cmdReport_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseEnter
        ' Each MouseEnter and MouseLeave pair below swaps a button between its on and off images
        ' to show hover.
        cmdReport.BackgroundImage = My.Resources.report_on
    End Sub

    Private Sub cmdReport_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseLeave
        cmdReport.BackgroundImage = My.Resources.report_off
    End Sub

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
