' Shows one page in a chain of calibration forms, with Back opening P6_18, Next opening P6_20 and
' Exit opening P6_E before this page closes. On load it takes its position, background, title
' image and project name from values held outside this class, so every page in the chain looks
' alike and opens where the last one stood. ButtonVisible then decides which navigation buttons
' appear. Printing hides the print button, asks for a printer, and prints the client area in
' landscape with margins set by the QueryPageSettings handler. The mouse enter and leave handlers
' swap each button's image between its on and off forms.
Option Strict Off
Option Explicit On

Public Class P6_19
    ''' <summary>
    ''' Runs before the form is first shown, so the shared location and look are applied before the
    ''' user sees the page.
    ''' </summary>
    Private Sub P6_19_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Keep Location on last position
        Me.Location = New Point(formLocationX, formLocationY)

        'Change background color
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        ' Center layout draws the background image at its own size in the middle of the form
        ' rather than tiling or stretching it.
        Me.BackgroundImageLayout = ImageLayout.Center

        'change title bar picture
        picTitle.Image = formTitle

        'Project Name
        lblProjectName.Text = modCalib.region_name

        'change panel color
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'Buttons Visible
        ButtonVisible()
    End Sub

    ''' <summary>
    ''' Once disposed, the next use of the default instance Calib2011.P6_19 builds a fresh form, so
    ''' Load runs again.
    ''' </summary>
    Private Sub P6_19_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the next page first and then closes this one, leaving only one page of the chain open.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        'form show
        Calib2011.P6_20.Show()
        'form close
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        'Back to previous form
        Calib2011.P6_18.Show()
        'Close form
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        'Close form
        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        btnPrint.Visible = False

        ' Open print dialog box so we can select a specific printer. 
        Dim ThePrintDialog As New PrintDialog
        Dim TheDialogResult As DialogResult
        ' ShowDialog blocks until the user closes the dialog, and only an OK result leads to
        ' printing.
        TheDialogResult = ThePrintDialog.ShowDialog()

        ' If user presses the OK button in the dialog, then print. 
        If (TheDialogResult = System.Windows.Forms.DialogResult.OK) Then
            ' Assign printer name to PrinterSettings. 
            Me.PrintForm.PrinterSettings.PrinterName = ThePrintDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints the form's client area without its title bar or
            ' borders. Before each page is printed, the QueryPageSettings event runs and sets the
            ' margins and orientation.
            Me.PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Determine the orientation and margins
        ' Margins are in hundredths of an inch, so 20 on the left is 0.2 inch and 40 at the top is
        ' 0.4 inch.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' Landscape suits this wide form, since the print covers the form as it appears on screen.
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' Stores this page and P6_18 in shared variables before P6_E is shown, so both values are
    ''' already set when that form loads.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'global variable for holding the form information
        f_back = "P6_19"
        f_exit = "P6_18"
        'form to show
        Calib2011.P6_E.Show()

        'Close Form
        Me.Close()

    End Sub

    ''' <summary>
    ''' ShowDialog keeps this page waiting until the about form is closed.
    ''' </summary>
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        'call about form
        Calib2011.frmAbout.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the help file's keyword index at the entry TELUM; the file name is a relative path.
    ''' </summary>
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        'call the help file
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub


    'show buttons
    Private Sub ButtonVisible()
        ' After load, Back, Next and Exit are shown, and OK, Print and Return Main are hidden.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' Each button has an Enter handler that sets its on image and a Leave handler that sets its
    ''' off image, so every button goes back to its off image when the pointer leaves it.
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
