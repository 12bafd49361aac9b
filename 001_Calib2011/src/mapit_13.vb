Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Framework
''' <summary>
''' Calibration wizard step that starts the mapping consistency check and locks navigation while it
''' runs. The layout is in the designer file.
''' </summary>
Public Class mapit_13

    Dim m_appHWnd As Int32 = 0
    Dim m_appROTEvent As IAppROTEvents_Event = Nothing

    Public Declare Auto Function GetLastActivePopup Lib "user32" (ByVal hwndOwnder As Integer) As Integer

    Public Sub New()
        InitializeComponent()
        ' Wired here rather than with Handles, so adding a Handles clause to btnShutdown_Click
        ' would run it twice per click.
        AddHandler btnShutdown.Click, AddressOf btnShutdown_Click
    End Sub

    Private Sub mapit_13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' Alpha 100 of 255 gives about 39 percent opacity over the form background.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
    End Sub

    ''' <summary>
    ''' Drops the shared application reference and the event object when this step closes.
    ''' </summary>
    Private Sub mapit_13_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SharedVariablesAndConstants.m_application = Nothing
        m_appROTEvent = Nothing
    End Sub

    Private Sub cmdMapIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapIt.Click

        ' Shows the loading form and pumps messages so it paints before this form minimizes and
        ' the long StartTelum call blocks the UI thread.
        Loading.Show()
        Call Windows.Forms.Application.DoEvents()
        Me.WindowState = FormWindowState.Minimized

        Dim strTmp As String
        ' Errors raised by the three lines above are not routed to L0.
        On Error GoTo L0

        ' AppRemovedResetUI re-enables these buttons, on the error path below too.
        Me.cmdMapIt.Enabled = False
        Me.btnExit.Enabled = False
        Me.btnPrint.Enabled = False
        Me.btnNext.Enabled = False
        Me.btnBack.Enabled = False

        Call Me.StartTelum("CheckZones")

        ' Loading is only minimized here; AppRemovedResetUI closes it.
        Loading.WindowState = FormWindowState.Minimized

        Exit Sub
L0:
        ' Error 514 skips the message, but the screen is still reset.
        If Err.Number <> 514 Then
            strTmp = "Check Zones Click: Error " & Str$(Err.Number) & " - " & Err.Description
            MsgBox(strTmp, , "Error")
        End If
        AppRemovedResetUI(Nothing)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Undoes the lock set in cmdMapIt_Click and closes the loading form.
    ''' </summary>
    Private Sub AppRemovedResetUI(ByVal pApp As ESRI.ArcGIS.Framework.AppRef)
        Loading.Close()
        Me.btnShutdown.Enabled = False
        Me.cmdMapIt.Enabled = True
        Me.btnExit.Enabled = True
        Me.btnPrint.Enabled = True
        Me.btnNext.Enabled = True
        Me.btnBack.Enabled = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Converts the files that sPart names into the tables of TELUM2011.gdb, then starts the map
    ''' application and offers Shutdown. A failed conversion has already shown its message, so it
    ''' raises error 514.
    ''' </summary>
    Public Sub StartTelum(ByVal sPart As String)
        If Not cmdConvertTelumFilesToCSV(sPart) Then Err.Raise(514)
        m_application = New ESRI.ArcGIS.ArcMap.ApplicationClass
        m_appROTEvent = New ESRI.ArcGIS.Framework.AppROT
        AddHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        btnShutdown.Visible = True
        btnShutdown.Enabled = True
    End Sub

    ''' <summary>
    ''' Ends the map session; its AppRemoved event resets this screen through AppRemovedResetUI.
    ''' </summary>
    Private Sub btnShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_application.Shutdown()
        RemoveHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        m_application = Nothing
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Mapit_7_mcpu.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        ' An unmatched or empty mapit_prior_screen falls back to P6_56.
        If mapit_prior_screen = "P6_56" Then
            P6_56.Show()
        ElseIf mapit_prior_screen = "mapit_7" Then
            Mapit_7_mcpu.Show()
        ElseIf mapit_prior_screen = "mapit_8" Then
            Mapit_8_mcpu.Show()
        ElseIf mapit_prior_screen = "mapit_9" Then
            Mapit_9_mcpu.Show()
        Else
            P6_56.Show()
        End If
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Hiding the button keeps it out of the printed client area; it is shown again whether or
        ' not a printer was chosen.
        btnPrint.Visible = False
        Dim dlgOK = New PrintDialog
        Dim result As DialogResult = dlgOK.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog; its other choices are not copied to
            ' PrintForm.
            PrintForm.PrinterSettings.PrinterName = dlgOK.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, so 20 is 0.2 inch and 40 is 0.4 inch.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True 'Indicates orientation.
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        ' Both values point to P6_56 before P6_E is used.
        f_back = "P6_56"
        f_exit = "P6_56"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' This step offers Exit, Back and Next only; Print, Main and OK stay hidden.
    ''' </summary>
    Private Sub ButtonVisible()

        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False

    End Sub

    ''' <summary>
    ''' Each MouseEnter and MouseLeave pair swaps the on and off images for hover feedback.
    ''' </summary>
    Private Sub cmdMapIt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMapIt.MouseEnter
        cmdMapIt.BackgroundImage = My.Resources.mapit_on
    End Sub

    Private Sub cmdMapIt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMapIt.MouseLeave
        cmdMapIt.BackgroundImage = My.Resources.mapit_off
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
