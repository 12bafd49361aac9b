''' <summary>
''' Shows one page of a multi-form sequence, styling itself from shared global settings and offering
''' Back, Main Menu and Exit as its active navigation. Back reads the shared f_back string to decide
''' which earlier form to reopen, then closes this one. Main Menu and Exit both overwrite a progress
''' file under app_path with a marker line and then end the application. Main Menu also starts the
''' main executable from the application's folder before exiting. Printing captures the client area
''' in landscape, and the hover handlers swap each navigation button between its on and off images.
''' </summary>
Public Class P4_24E

    Private Sub P4_24E_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The position comes from shared globals rather than from the designer, so every form that
        ' reads them opens at the same screen point.
        Me.Location = New Point(formLocationX, formLocationY)

        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the background image
        ' shows through its blue tint.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs after styling and leaves only Exit, Main Menu and Back visible, so the Print, Next
        ' and OK handlers cannot be reached from this page as it is set up.
        Call ButtonVisible()

    End Sub

    Private Sub P4_24E_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close frees the form's controls and images; a later use of the form's
        ' default instance gets a new one.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' The string comparison is an exact, case-sensitive match. For example, "mapit_10" shows
        ' Mapit_10, which resolves because Visual Basic identifiers ignore case.
        If f_back = "p5_1" Then
            P5_1.Show()
            Me.Close()
        ElseIf f_back = "p4_30" Then
            P4_30.Show()
            Me.Close()
        ElseIf f_back = "p4_30_1" Then
            P4_30_1.Show()
            Me.Close()
        ElseIf f_back = "p4_30_2" Then
            P4_30_2.Show()
            Me.Close()
        ElseIf f_back = "p4_30_3" Then
            P4_30_3.Show()
            Me.Close()
        ElseIf f_back = "mapit_4" Then
            mapit_4.Show()
            Me.Close()
        ElseIf f_back = "mapit_5" Then
            mapit_5.Show()
            Me.Close()
        ElseIf f_back = "mapit_6" Then
            mapit_6.Show()
            Me.Close()
        ElseIf f_back = "mapit_7" Then
            mapit_7.Show()
            Me.Close()
        ElseIf f_back = "mapit_8" Then
            mapit_8.Show()
            Me.Close()
        ElseIf f_back = "mapit_9" Then
            mapit_9.Show()
            Me.Close()
        ElseIf f_back = "mapit_10" Then
            Mapit_10.Show()
            Me.Close()
        ElseIf f_back = "mapit_11" Then
            mapit_11.Show()
            Me.Close()
        ElseIf f_back = "mapit_12" Then
            mapit_12.Show()
            Me.Close()
        ElseIf f_back = "mapit_5_1" Then
            mapit_5_1.Show()
            Me.Close()
        End If
        ' This runs whether or not a branch matched, so an f_back value that is not listed just
        ' closes this form without showing another.
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Dim MyOpenFile As Integer
        Dim strProgFile As String
        Dim strCurrentPath As String

        strProgFile = app_path & "\TELUM_SYS\progress.txt"

        MyOpenFile = FreeFile()     ' Get unused file number.

        ' Dir returns an empty string when the file is missing, so the delete is only tried on an
        ' existing file.
        If Dir(strProgFile) <> "" Then
            Kill(strProgFile)
        End If

        FileOpen(MyOpenFile, strProgFile, OpenMode.Output)

        ' The file ends up holding just this one marker line; the Exit button writes "Complete" to
        ' the same file instead.
        PrintLine(MyOpenFile, "p0_2")
        FileClose(MyOpenFile)

        strCurrentPath = My.Application.Info.DirectoryPath

        ' This guarantees a separator before the executable name. For example, "C:\App" becomes
        ' "C:\App\" and then "C:\App\Telum2011.exe".
        If Strings.Right(strCurrentPath, 1) <> "\" Then
            strCurrentPath = strCurrentPath & "\"
        End If
        ' With Wait set to False, Shell returns immediately and the -1 timeout is ignored; the new
        ' process starts with its window hidden.
        Shell(strCurrentPath & "Telum2011.exe SESSION=3663346211476290", AppWinStyle.Hide, False, -1)

        ' Exiting right after the launch means the new process and this one do not run side by
        ' side for long.
        Application.Exit()
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it does not appear in the captured image, and it is shown again
        ' after printing whether or not the dialog was confirmed.
        btnPrint.Visible = False

        Dim PrintFormDialog As New PrintDialog
        Dim DialogResult As DialogResult

        DialogResult = PrintFormDialog.ShowDialog

        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape settings
            ' in PrintForm_QueryPageSettings stay in force.
            PrintForm.PrinterSettings.PrinterName = PrintFormDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch and given in left, right, top, bottom order. That
        ' makes 0.2 inch on the left and 0.4 inch on the top, with none on the right and bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Output mode replaces any earlier content, so after this the file holds only the line
        ' "Complete".
        FileOpen(1, app_path & "\TELUM_SYS\progress.txt", OpenMode.Output)
        PrintLine(1, "Complete")
        FileClose(1)
        Application.Exit()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Fixes which navigation buttons this page exposes; the Load handler calls it after the form
    ''' has been styled.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = True
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False
    End Sub

    'Navigation bottons change formatting when the mouse moves over
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

End Class
