' Shows the first line of the calibration error file and offers two ways to continue. On load the
' form applies the shared look and the project name, shows only the Exit and Next buttons, and
' reads ERR_CALIB.txt from TELUM_SYS into a small array. Next overwrites a progress file with a
' step code, then either starts Telum2011.exe or opens the data preparation workbook in Excel and
' ends the program. Exit points the shared back and exit targets at P6_18a and hands over to P6_E.
' Print sends the form's client area to a chosen printer in landscape.
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.esriSystem

Public Class P6_19A
    Private Sub P6_19A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        ' Lines from the error file are stored from index 1 up, and only the first one is shown.
        Dim strTemp(10) As String
        Dim fn As Integer

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel partly see-through over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        Call ButtonVisible()


        '************************************************************************************************
        ' READ THE ERROR FILE
        '************************************************************************************************
        fn = FreeFile()
        FileOpen(fn, app_path & "\TELUM_SYS\ERR_CALIB.txt", OpenMode.Input)

        ' Starting at 1 makes strTemp(1) the file's first line. If the file is empty, strTemp(1)
        ' stays Nothing and the label shows no text.
        i = 1
        Do While Not EOF(fn)
            strTemp(i) = LineInput(fn)
            i = i + 1
        Loop
        FileClose(fn)

        lblError.Text = strTemp(1)


    End Sub
    Private Sub P6_19A_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Disposing on close means a later use of the default instance builds a fresh form and
        ' runs Load again.
        Me.Dispose()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Dim fn As Integer
        Dim objExcel As Object

        ' Each branch first overwrites its progress file, so that file holds only the one step
        ' code written here.
        If _optResults_0.Checked = True Then

            fn = FreeFile()
            FileOpen(fn, app_path & "\TELUM_SYS\progress1.txt", OpenMode.Output)
            PrintLine(fn, "p1_11")
            FileClose(fn)

            ' Set after the progress file is written. From here on, an error such as a missing
            ' Telum2011.exe jumps to L0.
            On Error GoTo L0
            ' Shell starts the program and returns at once without waiting for it. This form then
            ' closes below.
            Shell(app_path & "\Telum2011.exe SESSION=3663346211476290")

        ElseIf _optResults_1.Checked = True Then

            fn = FreeFile()
            FileOpen(fn, app_path & "\TELUM_SYS\progress2.txt", OpenMode.Output)
            PrintLine(fn, "p4_28")
            FileClose(fn)

            'OPEN DATA PREP FILE
            On Error GoTo L1
            ' Excel is late-bound through Object. A failure in CreateObject or in opening the
            ' workbook jumps to L1.
            objExcel = CreateObject("excel.application")
            objExcel.Visible = True
            objExcel.Workbooks.Open(app_path & "\TELUM_SYS\1230-2_DATAPREP_v.2.xls")

            If objExcel Is Nothing Then
                MsgBox("Dataprep.xls is not available at this time.", , "TELUM")
                Exit Sub
            Else
                ' This ends the whole application and leaves the opened workbook with the user in
                ' Excel.
                Application.Exit()
            End If

        End If

        ' If neither option is checked, no file is written and the form simply closes.
        Me.Close()

        Exit Sub
' Excel is quit only if an instance was created, so a failed workbook open does not leave an Excel
' process running.
L1:
        If objExcel IsNot Nothing Then objExcel.Quit()
        MsgBox("Dataprep.xls is not available at this time.", , "TELUM")
        Exit Sub

' Reached when starting Telum2011.exe raises an error. The form closes after the message.
L0:
        MsgBox("SYSTEM ERROR! Please exit TELUM.", , "TELUM")
        Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        Me.Close()

    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden while printing so it does not appear in the printed image. It is
        ' restored whether or not the dialog was confirmed.
        Me.btnPrint.Visible = False

        Dim PrintDialog1 As New PrintDialog()

        Dim dr As DialogResult = PrintDialog1.ShowDialog()


        If (dr = System.Windows.Forms.DialogResult.OK) Then
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' This option prints only the client area, without the title bar or borders.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        Me.btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 0.2 inch on the left, 0.4 inch at the top, and
        ' none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Both shared navigation targets are set to P6_18a before P6_E is shown.
        f_back = "P6_18a"
        f_exit = "P6_18a"
        P6_E.Show()
        Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the keyword index of TelumHelp.chm at the "TELUM" entry. The file name carries no
        ' folder.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ''' <summary>
    ''' Fixes the buttons shown at this step. Print is hidden here even though btnPrint_Click can
    ''' toggle it.
    ''' </summary>
    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    ''' <summary>
    ''' Each hover pair swaps a button between its "on" and "off" resource images.
    ''' </summary>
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
