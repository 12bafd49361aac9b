' A Windows Forms screen that opens an ArcMap session to show residuals for the selected region,
' then offers navigation, printing and help. cmdMapIt_Click minimizes the screen, disables its
' navigation buttons and calls StartTelum, which creates the map application and subscribes to the
' AppROT AppRemoved event. When that event fires, or when StartTelum fails, AppRemovedResetUI
' closes the Loading window and restores the buttons and window. State is shared through
' program-wide values such as m_application, region_name and mapit_prior_screen.
Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.ArcMapUI

Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Public Class mapit_14

    Private m_appHWnd As Integer = 0
    ''' <summary>
    ''' Source of the AppRemoved event. StartTelum replaces it on each run, btnShutdown_Click
    ''' detaches its handler, and closing the form clears it.
    ''' </summary>
    Private m_appROTEvent As IAppROTEvents_Event

    Public Declare Auto Function GetLastActivePopup Lib "user32" (ByVal hwndOwnder As Integer) As Integer

    Public Sub New()
        InitializeComponent()
        ' The handler is attached here rather than by a Handles clause, so adding Handles to
        ' btnShutdown_Click would make each click run it twice.
        AddHandler btnShutdown.Click, AddressOf btnShutdown_Click
    End Sub

    Private Sub mapit_14_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colors and images come from shared program-wide values, not from the designer.
        Me.Location = New Point(formLocationX, formLocationY)

        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        Me.picTitle.Image = formTitle

        'display the name of the selected project.  
        lblProjectName.Text = region_name
        ' Alpha 100 of 255 makes the panel partly transparent over the form's background.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()
    End Sub

    Private Sub mapit_14_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This only drops the shared reference; a running map application is not shut down here.
        SharedVariablesAndConstants.m_application = Nothing
        m_appROTEvent = Nothing
    End Sub


    Private Sub cmdMapIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapIt.Click
        ' Loading is shown before this form minimizes, so something stays on screen while the map
        ' starts.
        Loading.Show()
        Me.WindowState = FormWindowState.Minimized

        ' The handler covers StartTelum too, so an error raised inside it jumps to L0.
        On Error GoTo L0

        ' These stay disabled while the map session runs, so the user cannot navigate away or
        ' start a second session. AppRemovedResetUI re-enables them.
        cmdMapIt.Enabled = False
        btnExit.Enabled = False
        btnPrint.Enabled = False
        btnNext.Enabled = False
        btnBack.Enabled = False

        ' Returns as soon as the application object exists; the buttons stay disabled until
        ' AppRemoved fires.
        StartTelum("ShowResiduals")
        ' Loading is only minimized here; AppRemovedResetUI closes it later.
        Loading.WindowState = FormWindowState.Minimized
        Exit Sub

L0:
        ' In both branches the Loading window, the buttons, the window state and the cursor are
        ' reset below.
        If Err.Number = 514 Then
            'Error 514 is ignored.
        Else
            Dim message As String
            ' Str pads positive numbers with a leading space, so error 91 reads "Error  91 - ..."
            ' with two spaces.
            message = "Show Residuals Click: Error " & Str(Err.Number) & " - " & Err.Description
            MsgBox(message, vbOKOnly + vbCritical, "Error")
        End If

        ' The argument is not used by the reset, so Nothing is passed on the error path.
        AppRemovedResetUI(Nothing)
        Cursor = Cursors.Default

        Exit Sub

    End Sub

    ''' <summary>
    ''' Its AppRef parameter matches the AppRemoved event, so the same method serves as that event's
    ''' handler and as the error-path reset.
    ''' </summary>
    Private Sub AppRemovedResetUI(ByVal pApp As AppRef)
        Loading.Close()

        ' Shutdown is disabled but left visible; the next StartTelum enables it again.
        btnShutdown.Enabled = False

        cmdMapIt.Enabled = True
        btnExit.Enabled = True
        btnPrint.Enabled = True
        btnNext.Enabled = True
        btnBack.Enabled = True

        Me.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Converts the files that sPart names into the tables of TELUM2011.gdb, then starts the map
    ''' application and offers Shutdown. A failed conversion has already shown its message, so it
    ''' raises error 514.
    ''' </summary>
    Public Sub StartTelum(ByVal sPart As String)
        ' Err.Raise sends control to the caller's On Error handler, which is L0 in cmdMapIt_Click;
        ' any other caller needs its own handling.
        If Not cmdConvertTelumFilesToCSV(sPart) Then Err.Raise(514)
        ' Stored in the shared m_application, so btnShutdown_Click and other code reach the
        ' session through it.
        m_application = New ESRI.ArcGIS.ArcMap.ApplicationClass
        ' AppROT watches the running object table; its AppRemoved event drives the reset once the
        ' map application leaves it.
        m_appROTEvent = New ESRI.ArcGIS.Framework.AppROT
        AddHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        btnShutdown.Visible = True
        btnShutdown.Enabled = True
    End Sub

    ''' <summary>
    ''' Ends the map session; its AppRemoved event resets this screen through AppRemovedResetUI.
    ''' </summary>
    Private Sub btnShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The handler is detached only after Shutdown, so it stays attached while Shutdown runs.
        m_application.Shutdown()
        RemoveHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        m_application = Nothing
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_10.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        ' Any value other than the four names listed, including an empty string, returns to P6_58.
        If mapit_prior_screen = "P6_56" Then
            P6_56.Show()
        ElseIf mapit_prior_screen = "mapit_7" Then
            Mapit_7_mcpu.Show()
        ElseIf mapit_prior_screen = "mapit_8" Then
            Mapit_8_mcpu.Show()
        ElseIf mapit_prior_screen = "mapit_9" Then
            Mapit_9_mcpu.Show()
        Else
            P6_58.Show()
        End If

        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hidden so the button does not appear on the printed image of the form.
        btnPrint.Visible = False

        Dim myPrintDialog As New PrintDialog   'creating an object of PrintDialog.
        Dim myDialogResult As DialogResult     'to hold the return value of ShowDialog method
        myDialogResult = myPrintDialog.ShowDialog()
        If myDialogResult = DialogResult.OK Then
            ' Copies the chosen printer; without this the print would go to PrintForm's current
            ' printer.
            PrintForm.PrinterSettings.PrinterName = myPrintDialog.PrinterSettings.PrinterName
            ' Prints only the client area, leaving out the title bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If


        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top, bottom in hundredths of an inch: 0.2 inch left, 0.4 inch
        ' top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        ' Both values are set to P6_56 before this form closes.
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
    ''' Print, Return-main and OK are hidden, so the Enabled changes made to btnPrint elsewhere have
    ''' no visible effect on this screen.
    ''' </summary>
    Private Sub ButtonVisible()

        'Buttons

        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    ''' <summary>
    ''' Each hover pair swaps to the "on" image and restores the "off" image when the pointer
    ''' leaves.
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
