''' <summary>
''' Shows a fixed sample report, taking its position, colours, background image, title image and
''' project name from shared values on load. It fills the report boxes with constant strings and
''' sets which navigation buttons show. Every navigation button only closes the form. Printing asks
''' the user for a printer and sends the form's client area to it, and the page-settings handler
''' makes each page landscape with set margins.
''' </summary>
Public Class ColorTest

    Private Sub ColorTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent, so the form background
        ' still shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
    
        ' Boxes 0 to 7 get short codes and boxes 8 to 15 get decimal strings, some negative; all
        ' are plain text and nothing parses them.
        _txtReport_0.Text = "AGR"
        _txtReport_1.Text = "LFMG"
        _txtReport_2.Text = "FIRE"
        _txtReport_3.Text = "PROF"
        _txtReport_4.Text = "RTL"
        _txtReport_5.Text = "MIL"
        _txtReport_6.Text = "FIN"
        _txtReport_7.Text = "SVC1"

        _txtReport_8.Text = "2.345"
        _txtReport_9.Text = "-3.897"
        _txtReport_10.Text = "4.909"
        _txtReport_11.Text = "22.999"
        _txtReport_12.Text = "15.098"
        _txtReport_13.Text = "-17.567"
        _txtReport_14.Text = "16.000"
        _txtReport_15.Text = "20.342"

        TextBox1.Text = "9870"
    End Sub
    Private Sub ColorTest_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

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

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden while printing so it is not drawn into the printed image of the
        ' form.
        btnPrint.Visible = False

        Dim myPrinterDialog As PrintDialog
        myPrinterDialog = New PrintDialog
        Dim Result As System.Windows.Forms.DialogResult = myPrinterDialog.ShowDialog
        ' If the dialog is cancelled nothing prints, but the button is still shown again below.
        If Result = System.Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = myPrinterDialog.PrinterSettings.PrinterName
            ' This mode prints only the client area, leaving out the title bar and border.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments are left, right, top and bottom in hundredths of an inch, so this
        ' gives 0.2 inch left, 0.4 inch top and none on the other two sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    ''' <summary>
    ''' Exit, Back and Next are shown; Print, Return Main and OK are hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
End Class
