' Displays a single information screen for the current project. On load it places itself and takes
' its background, title image and project name from shared variables, then draws a
' semi-transparent panel. Of the button set, it shows only OK and Print. Every navigation button
' just closes the form, and the form disposes itself once closed. Print sends the client area to a
' chosen printer in landscape, and each button swaps its image on mouse hover.
Option Explicit On

Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.DataSourcesRaster
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.Display

Public Class P6_23

    Private Sub P6_23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Location, colour and images come from variables not declared in this class. Changing
        ' those values changes this form as well.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        picTitle.Image = formTitle
        ' The title label shows whatever region_name holds when the form loads. It is not
        ' refreshed if region_name changes later.
        lblProjectName.Text = region_name

        'make background transparent
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' This runs after the styling, so the visible button set is fixed here on every load,
        ' whatever the designer set.
        ButtonVisible()

    End Sub


    Private Sub P6_23_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close frees the form's controls. Any later use of this same instance would
        ' find it disposed.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Next, Back, Return Main and Exit all do the same thing as OK. ButtonVisible hides them, but
    ''' their handlers stay wired.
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

        btnPrint.Visible = False 'hides print button and notes on screen when printing
        Dim PrintSettings As New PrintDialog()
        ' If the dialog is cancelled, nothing prints, but the button is still shown again below.
        Dim result As DialogResult = PrintSettings.ShowDialog()
        If (result = DialogResult.OK) Then
            'override printer settings from control panel
            Me.PrintForm.PrinterSettings.PrinterName = PrintSettings.PrinterSettings.PrinterName
            ' Only the printer name is taken from the dialog. The margins and landscape set in PrintForm_QueryPageSettings
            ' apply to each page, and other dialog choices are not applied. Only the
            ' client area is printed, without the title bar or border.
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True 'shows print button after print is done
    End Sub

    ''' <summary>
    ''' PrintForm raises this before each page, so these settings override the defaults for every
    ''' printed page.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Change settings such that the form fits the page!!!
        'Use the default printer settings!
        ' Margins are in hundredths of an inch, so the left is 0.2 in and the top 0.4 in.
        ' Landscape lets the 1014-pixel-wide client area fit across the page.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' This is modal, so this form waits until the About form is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' This opens the help file's keyword index at the entry "TELUM". The file name has no
        ' folder, so the path is relative.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Only OK and Print are visible. This keeps the buttons that do something on this screen and
    ''' hides the ones that would only close it.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button has an _on image for hover and an _off image restored on leave. A new button
        ' needs both resources and both handlers.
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
