' A window that shows the name of the current working project on a styled background, prints an
' image of its own client area, and closes when any of its buttons is clicked. Loading applies the
' shared appearance settings and then ButtonVisible, which leaves only OK and Print visible. The
' print handler hides its own button, takes a printer from a dialog and prints the form, while
' QueryPageSettings sets the page layout for that job. The MouseEnter and MouseLeave handlers swap
' each button between its on and off images.
Imports ESRI.ArcGIS.Catalog
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.DataSourcesFile
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.Controls
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.GeoDatabaseUI
Imports ESRI.ArcGIS.Display
Imports ESRI.ArcGIS.Geoprocessing
Imports ESRI.ArcGIS.Analyst3D
Imports ESRI.ArcGIS.ConversionTools
Imports ESRI.ArcGIS.DataSourcesRaster
Imports ESRI.ArcGIS.DataSourcesGDB

Public Class P6_46

    Private Sub P6_46_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The position, colours and images come from shared values rather than from this form, so
        ' windows that use the same values look alike.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        '-------Show the current working project
        Me.lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the background image
        ' still shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' This runs last so that the visible buttons are set once the rest of the form is set up.
        ButtonVisible()

    End Sub

    Private Sub P6_46_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Every button handler ends in Me.Close, so the form is disposed on whichever path it is
        ' closed.
        Me.Dispose()
    End Sub

#Region " Events "

    ''' <summary>
    ''' OK, Next, Back, Return Main and Exit all close the form the same way, but ButtonVisible
    ''' shows only OK.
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

    ''' <summary>
    ''' PrintForm captures the form as it appears on screen, so the Print button is hidden first to
    ''' keep it out of the printed image.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Hide the Print button
        btnPrint.Visible = False

        Dim PrintDialog1 As New PrintDialog
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        ' If the dialog is cancelled, nothing is printed, and the button is still shown again
        ' below.
        If (result = DialogResult.OK) Then
            ' Only the printer name is taken from the dialog. The margins and orientation set
            ' in PrintForm_QueryPageSettings stay in force.
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            'Print without dialog
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        'Show the Print Button
        btnPrint.Visible = True

    End Sub

    ''' <summary>
    ''' Margins are set in hundredths of an inch in the order left, right, top, bottom, so the page
    ''' gets 0.2 inch on the left and 0.4 inch at the top.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Opens the project's default frmAbout instance modally, so this form waits until that
        ' window is closed.
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, filtered to the given keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

#End Region

#Region "Button Enter and Leave"
    ''' <summary>
    ''' Only OK and Print stay visible on this form.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub


    ''' <summary>
    ''' Each button has an enter and leave pair; the leave handler puts back the off image so that
    ''' the hover highlight does not stay after the pointer leaves.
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
