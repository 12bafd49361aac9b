' Runs a regression-analysis step by starting Excel through late-bound COM, loading the Analysis
' ToolPak add-in and opening lancon2.xls from the application folder. On load, the presence of two
' marker files decides whether the user is offered the run button or the Next button. The run
' handler locks navigation while Excel works. On success it quits Excel, opens P6_11 and closes
' itself; on failure it quits Excel and re-enables only Back and Exit. Option Strict Off is what
' allows the untyped Excel object's members to be called at run time.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.FileIO
Partial Public Class P6_10C
    Inherits System.Windows.Forms.Form

    Private Sub P6_10C_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()

        Dim flag_file, result_file As String
        flag_file = app_path & "\TELUM_SYS\CALIB_FLAG.TXT"
        result_file = app_path & "\TELUM_SYS\regressreport.txt"
        ' Dir returns an empty string for a missing file. With neither file, or with the flag file
        ' present, only the run button is offered, and those two branches act the same. If the
        ' flag file exists, the second branch wins even when the result file also exists. Only a
        ' lone result file skips the run and shows Next.
        If Dir(flag_file) = "" And Dir(result_file) = "" Then
            btnNext.Enabled = False
            cmdReport.Enabled = True
            btnNext.Visible = False
        ElseIf Dir(flag_file) <> "" Then
            btnNext.Enabled = False
            cmdReport.Enabled = True
            btnNext.Visible = False
        ElseIf Dir(result_file) <> "" Then
            btnNext.Enabled = True
            cmdReport.Enabled = False
            cmdReport.Visible = False
            btnNext.Visible = True
            _Label3_1.Text = "There are no changes from previous run of" & vbCrLf & _
                                "LANCON Statistical Regression Analysis" & vbCrLf & _
                                "Click Next to view Results"
        End If
    End Sub

    Private Sub P6_10C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing lets the default instance be rebuilt the next time it is shown, so Load reruns
        ' its file checks.
        Me.Dispose()
    End Sub
    Private Sub cmdReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReport.Click

        ' Any COM or Excel failure below jumps to errHandler rather than propagating.
        On Error GoTo errHandler
        LANCON_loading.Show()
        ' All navigation is locked while Excel is busy, so the user cannot leave or start a second
        ' run.
        Me.cmdReport.Enabled = False
        btnExit.Enabled = False
        btnNext.Enabled = False
        btnNext.Visible = False
        btnBack.Enabled = False

        Dim xla As Excel.AddIn
        Dim xllen As Integer, xlpath As String
        ' Declared untyped so every call on it is late-bound.
        Dim xl_app

        'OPEN LANCON
        xl_app = CreateObject("excel.application")
        xl_app.Workbooks.Add()
        ' DoEvents lets the loading form repaint between the blocking Excel calls.
        System.Windows.Forms.Application.DoEvents()
        ' Adds analys32.xll from Excel's own library folder; setting Installed then loads it.
        xla = xl_app.AddIns.Add(xl_app.LibraryPath & _
                  "\analysis\analys32.xll", True)
        xla.Installed = True
        xllen = Len(xl_app.LibraryPath)
        ' Mid from position len-15 to the end yields the last 16 characters, the length of
        ' "Office12\Library". For a 40-character path, Mid starts at 25 and returns characters 25
        ' to 40. A path shorter than 16 characters makes the start position invalid and raises an
        ' error.
        xlpath = Mid(xl_app.LibraryPath, xllen - 15, xllen)
        ' Office12 and Office14 ship the VBA ToolPak as .xlam, Office11 as .xla. RunAutoMacros(1)
        ' runs the add-in's auto-open macros, which opening through automation does not run.
        If StrComp(xlpath, "Office12\Library", CompareMethod.Text) = 0 Or StrComp(xlpath, "Office14\Library", CompareMethod.Text) = 0 Then
            xl_app.Workbooks.Open(xl_app.LibraryPath & _
                    "\analysis\atpvbaen.xlam")
            xl_app.Workbooks("atpvbaen.xlam").RunAutoMacros(1)
        ElseIf StrComp(xlpath, "Office11\Library", CompareMethod.Text) = 0 Then
            xl_app.Workbooks.Open(xl_app.LibraryPath & _
                    "\analysis\atpvbaen.xla")
            xl_app.Workbooks("atpvbaen.xla").RunAutoMacros(1)
        Else
            ' For an unrecognised version, Excel is shut down and Back and Exit are restored,
            ' while the run button stays disabled.
            MsgBox("Cannot recognize office version. Library Path:" & xl_app.LibraryPath, MsgBoxStyle.OkOnly, "TELUM")
            QuitExcel(xl_app)
            btnExit.Enabled = True
            btnBack.Enabled = True
            LANCON_loading.Close()
            Show()
            Exit Sub
        End If
        System.Windows.Forms.Application.DoEvents()
        ' Open returns once the workbook has loaded, and Excel is quit straight after, so anything
        ' the workbook does has to happen during this call.
        xl_app.Workbooks.Open(app_path & "\TELUM_SYS\lancon2.xls")
        If xl_app Is Nothing Then
            MsgBox("lancon2.xls is not available at this time.", MsgBoxStyle.OkOnly, "TELUM")
            Exit Sub
        End If
        LANCON_loading.Close()
        ' Excel is shut down before the completion message, so no hidden instance is left waiting
        ' on the dialog.
        QuitExcel(xl_app)
        MessageBox.Show("Lancon has completed processing.", "TELUM", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.cmdReport.Enabled = False
        btnExit.Enabled = True
        btnNext.Enabled = True
        btnNext.Visible = True
        btnBack.Enabled = True
        P6_11.Show()
        Me.Close()
        ' Keeps the success path from falling through into errHandler.
        Exit Sub
errHandler:
        ' The library path is appended only when Excel was created, to help tell which
        ' installation failed.
        MsgBox("An unknown error has occurred and Lancon did not run. Please exit TELUM and start TELUM again." & If(xl_app Is Nothing, "", xl_app.LibraryPath), MsgBoxStyle.OkOnly, "TELUM")
        LANCON_loading.Close()
        QuitExcel(xl_app)
        ' After a failure the run button stays disabled, leaving Back or Exit as the only ways on.
        Me.cmdReport.Enabled = False
        btnExit.Enabled = True
        btnNext.Enabled = False
        btnNext.Visible = False
        btnBack.Enabled = True
    End Sub

    'Close the current form
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    'Close the current form and open the next form
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_11.Show()
        Me.Close()
    End Sub

    'Close the current form and open the previous form
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_10D1.Show()
        Me.Close()
    End Sub

    'Close the current form
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    'Send the form to printer
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print button is hidden during printing so it does not appear in the captured image.
        btnPrint.Visible = False
        Dim dlg As New PrintDialog
        Dim dlgResult As DialogResult
        dlgResult = dlg.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = dlg.PrinterSettings.PrinterName
            ' Prints only the client area, on the printer chosen in the dialog.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 0.2 in on the left, 0.4 in at the top, and none on
        ' the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    'Show exit form
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Stores this form and the previous step's name in shared variables before showing P6_E.
        f_back = "P6_10c"
        f_exit = "P6_10d1"
        P6_E.Show()
        Me.Close()
    End Sub

    'Show the about form
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    'Show the help file
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, looking up "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ' Closes the hidden Excel instance without prompting.
    Private Sub QuitExcel(ByVal xl_app As Object)
        ' xl_app is Nothing when CreateObject failed or never ran.
        If xl_app Is Nothing Then Exit Sub
        Try
            ' Turning alerts off stops Excel prompting to save the blank workbook added at start.
            ' The empty Catch ignores failures when Excel has already exited.
            xl_app.DisplayAlerts = False
            xl_app.Quit()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fixed button layout; Load then hides Next or the run button according to the marker
    ''' files.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub


    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.Resources.exit_off
    End Sub

    Private Sub cmdReport_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.MouseEnter
        cmdReport.BackgroundImage = My.Resources.Resources.lancon_on
    End Sub


    Private Sub cmdReport_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.MouseLeave
        cmdReport.BackgroundImage = My.Resources.Resources.lancon_off
    End Sub

    Private Sub cmdReport_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.EnabledChanged
        ' Picks the image whenever Enabled changes, so code elsewhere only has to set Enabled.
        If cmdReport.Enabled = False Then
            cmdReport.BackgroundImage = My.Resources.Resources.lancon_disable
        Else
            cmdReport.BackgroundImage = My.Resources.Resources.lancon_off
        End If
    End Sub


End Class
