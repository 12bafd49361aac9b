''' <summary>
''' Screen shown when no base-year data has changed. Next either writes a progress marker and starts
''' the main program, or reopens P6_1_1.
''' </summary>
Public Class P6_1_1B
    Private Sub P6_1_1B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name

        ' Alpha 100 of 255 leaves the panel partly see-through, so the form background image set
        ' above still shows behind it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Only Exit, Back and Next are left visible on this screen.
        Call ButtonVisible()

    End Sub

    Private Sub P6_1_1B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The instance is disposed on close, so a later use of the default P6_1_1B instance gets a
        ' new form.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim FF As Integer
        Dim file_path As String
        Dim errorMsg As String
        '	if no option selected alert user
        If _optCalib_0.Checked = True Then
            ' The error handler is set only in this branch, so failures in the other branches are
            ' not routed to ProcError.
            On Error GoTo ProcError
            file_path = app_path & "\TELUM_SYS\progress.txt"
            FF = FreeFile()
            ' Dir$ returns an empty string when the file is absent, so Kill is called only when
            ' the file exists, since Kill raises an error on a missing file.
            If CStr(Dir$(file_path, vbNormal)) <> "" Then
                Kill(file_path)
            End If
            FileOpen(FF, file_path, OpenMode.Output)
            ' Any earlier file is removed first, so p0_2 ends up as the only line in the file.
            PrintLine(FF, "p0_2")
            FileClose(FF)
            ' The session argument is passed through unchanged, and the started program's window
            ' is hidden.
            Shell(app_path & "\Telum2011.exe SESSION=3663346211476290", AppWinStyle.Hide)
            Application.Exit()
        ElseIf _optCalib_1.Checked = True Then
            P6_1_1.Show()
        Else
            MsgBox("You have not checked an option. Please fix this.", , "TELUM")
            Exit Sub
        End If
        Me.Close()
        Exit Sub

ProcError:
        ' Error 514 closes the form with no message. Any other error is shown with its number
        ' before the form closes.
        If Err.Number <> 514 Then
            errorMsg = "Error " & Str(Err.Number) & " - " & Err.Description
            MsgBox(errorMsg, , "Error")
        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' Takes the user back to previous screen.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' The previous screen is shown before this one closes.
        P6_1_1A.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Move user back to previous screen.
    ''' </summary>
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Print screen.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it does not appear in the printed image. It is shown again below
        ' whether or not the dialog was accepted.
        btnPrint.Visible = False

        Dim dlg As PrintDialog = New PrintDialog
        Dim result As DialogResult = dlg.ShowDialog()

        If (result = DialogResult.OK) Then
            ' Only the printer name is taken from the dialog. The margins and landscape setting
            ' in PrintForm_QueryPageSettings apply to each page.
            PrintForm.PrinterSettings.PrinterName = dlg.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If


        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 20 gives a 0.2 inch left margin and 40 gives a 0.4
        ' inch top margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' Exit out of the TELUM.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' These are set before P6_E.Show so they already hold these values when that form loads.
        f_back = "P6_1_1"
        f_exit = "P6_1_1"
        P6_E.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Link label linked to about form showing information about TELUM.
    ''' </summary>
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Link label linked to help file.
    ''' </summary>
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Controls which buttons are visible.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Changes button image of OK to on when the mouse hovers over it.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    ''' <summary>
    ''' Changes button image of OK to off when the mouse no longer hovers over it.
    ''' </summary>
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    ''' <summary>
    ''' Changes button image of Next to on when the mouse hovers over it.
    ''' </summary>
    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    ''' <summary>
    ''' Changes button image of Next to off when the mouse no longer hovers over it.
    ''' </summary>
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    ''' <summary>
    ''' Changes button image of Back to on when the mouse hovers over it.
    ''' </summary>
    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    ''' <summary>
    ''' Changes button image of Back to off when the mouse no longer hovers over it.
    ''' </summary>
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    ''' <summary>
    ''' Changes button image of Main Menu to on when the mouse hovers over it.
    ''' </summary>
    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    ''' <summary>
    ''' Changes button image of Main Menu to off when the mouse no longer hovers over it.
    ''' </summary>
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    ''' <summary>
    ''' Changes button image of Print screen to on when the mouse hovers over it.
    ''' </summary>
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    ''' <summary>
    ''' Changes button image of Print screen to off when the mouse no longer hovers over it.
    ''' </summary>
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    ''' <summary>
    ''' Changes button image of Exit to on when the mouse hovers over it.
    ''' </summary>
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    ''' <summary>
    ''' Changes button image of Exit to off when the mouse no longer hovers over it.
    ''' </summary>
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
