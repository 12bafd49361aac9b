Option Strict Off
Option Explicit On

''' <summary>
''' Screen P4.30: shows the four correlation values beside their expected ranges, marks in red each
''' value that falls in the no, low or high band, and enables only the explanation links that apply.
''' </summary>
Public Class P4_30
    'Variables used in this form.
    Public low_flag As Boolean
    Public no_flag As Boolean
    Public high_flag As Boolean

    'Variables used for print preview screen
    Private tTemp As New PageSetupDialog()



    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Main Menu Button Functions"

    ''' <summary>
    ''' Fills the four value boxes, classifies each one, lists a message for every flagged pair and
    ''' then enables or disables the three band links.
    ''' </summary>
    Private Sub P4_30_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set location of form to center of screen
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)

        'Set background color
        Me.BackColor = formBackColor

        'Set background image
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center

        'Set title image
        picTitle.Image = formTitle

        'Set region/project name on title bar
        lblProjectName.Text = region_name

        'Set transparency for main panel
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'Make appropriate buttons visible, invisible
        ButtonVisible()

        ' The boxes are filled before the checks because every check reads the box text, not the
        ' source value.
        txtCorr_0.Text = HH
        txtCorr_1.Text = EMP
        txtCorr_2.Text = HH_emp
        txtCorr_3.Text = HH_pop

        'Open the respective message depending on the variables data
        'If the Data is present
        If IsNumeric(txtCorr_0.Text) Then
            ' Within a pair only the first matching band applies, so a value adds at most one list
            ' entry and sets at most one flag. A value in none of the bands keeps the default text
            ' colour. Text that is not numeric, including an empty box, is skipped with no entry.
            If CDbl(txtCorr_0.Text) <= 0.1 Then
                List1.Items.Add(Label3_4.Text & ": See No Correlation.")
                ' OLE colours are stored as BGR, so &HC0& is red 192 with no green or blue, the
                ' red type the screen refers to.
                txtCorr_0.ForeColor = ColorTranslator.FromOle(&HC0&)
                no_flag = True
            ElseIf CDbl(txtCorr_0.Text) > 0.101 And CDbl(txtCorr_0.Text) < 0.69 Then
                List1.Items.Add(Label3_4.Text & ": See Low Correlation.")
                txtCorr_0.ForeColor = ColorTranslator.FromOle(&HC0&)
                low_flag = True
            ElseIf CDbl(txtCorr_0.Text) > 0.96 Then
                List1.Items.Add(Label3_4.Text & ": See High Correlation.")
                txtCorr_0.ForeColor = ColorTranslator.FromOle(&HC0&)
                high_flag = True
            End If
        End If
        If IsNumeric(txtCorr_1.Text) Then
            If CDbl(txtCorr_1.Text) <= 0.1 Then
                List1.Items.Add(Label3_5.Text & ": See No Correlation.")
                txtCorr_1.ForeColor = ColorTranslator.FromOle(&HC0&)
                no_flag = True
            ElseIf CDbl(txtCorr_1.Text) > 0.101 And CDbl(txtCorr_1.Text) < 0.69 Then
                List1.Items.Add(Label3_5.Text & ": See Low Correlation.")
                txtCorr_1.ForeColor = ColorTranslator.FromOle(&HC0&)
                low_flag = True
            ElseIf CDbl(txtCorr_1.Text) > 0.96 Then
                List1.Items.Add(Label3_5.Text & ": See High Correlation.")
                txtCorr_1.ForeColor = ColorTranslator.FromOle(&HC0&)
                high_flag = True
            End If
        End If
        If IsNumeric(txtCorr_2.Text) Then
            If CDbl(txtCorr_2.Text) <= 0.1 Then
                List1.Items.Add(Label3_6.Text & ": See No Correlation.")
                txtCorr_2.ForeColor = ColorTranslator.FromOle(&HC0&)
                no_flag = True
            ElseIf CDbl(txtCorr_2.Text) > 0.101 And CDbl(txtCorr_2.Text) < 0.29 Then
                List1.Items.Add(Label3_6.Text & ": See Low Correlation.")
                txtCorr_2.ForeColor = ColorTranslator.FromOle(&HC0&)
                low_flag = True
            ElseIf CDbl(txtCorr_2.Text) > 0.71 Then
                List1.Items.Add(Label3_6.Text & ": See High Correlation.")
                txtCorr_2.ForeColor = ColorTranslator.FromOle(&HC0&)
                high_flag = True
            End If
        End If
        If IsNumeric(txtCorr_3.Text) Then
            If CDbl(txtCorr_3.Text) <= 0.1 Then
                List1.Items.Add(Label3_7.Text & ": See No Correlation.")
                txtCorr_3.ForeColor = ColorTranslator.FromOle(&HC0&)
                no_flag = True
            ElseIf CDbl(txtCorr_3.Text) > 0.101 And CDbl(txtCorr_3.Text) < 0.89 Then
                List1.Items.Add(Label3_7.Text & ": See Low Correlation.")
                txtCorr_3.ForeColor = ColorTranslator.FromOle(&HC0&)
                low_flag = True
            ElseIf CDbl(txtCorr_3.Text) >= 1.0 Then
                List1.Items.Add(Label3_7.Text & ": See High Correlation.")
                txtCorr_3.ForeColor = ColorTranslator.FromOle(&HC0&)
                high_flag = True
            End If
        End If

        ' This must run after all four checks because any pair can set a flag. A link stays
        ' enabled only when at least one pair fell in its band. The flags are never cleared here,
        ' so they start False only on a new instance.
        If no_flag = False Then
            lnkNoCorr.Enabled = False
        End If
        If low_flag = False Then
            lnkLowCorr.Enabled = False
        End If
        If high_flag = False Then
            lnkHiCorr.Enabled = False
        End If
    End Sub

    Private Sub P4_30_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

#End Region

#Region "Form Controls"
    'LINK TO CORRELATION vs LAND USE (P4.30-a)
    Private Sub lnkNoCorr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lnkNoCorr.Click
        P4_30_a.Show()
        ' In BGR, &H800080 is equal parts red and blue, marking the link as already visited.
        lnkNoCorr.ForeColor = ColorTranslator.FromOle(&H800080)
    End Sub

    'LINK TO Low CORRELATION vs LAND USE (P4.30-b)
    Private Sub lnklowCorr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lnkLowCorr.Click
        P4_30_b.Show()
        lnkLowCorr.ForeColor = ColorTranslator.FromOle(&H800080)
    End Sub

    'LINK TO High CORRELATION vs LAND USE (P4.30-c)
    Private Sub lnkhiCorr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lnkHiCorr.Click
        P4_30_c.Show()
        lnkHiCorr.ForeColor = ColorTranslator.FromOle(&H800080)
    End Sub

    'LINK TO CORRELATION (P5.2)
    Private Sub lnkCorrelation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lnkCorrelation.Click
        P5_2.Show()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    'Proceed to the next DM input page
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P4_30_1.Show()
        Me.Close()
    End Sub

    'Proceed to the previous DM input page
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_1.Show()
        Me.Close()
    End Sub

    'Return to the main screen
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    'Print the current screen
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Hide the print button
        btnPrint.Visible = False

        'Declare and instantiate a new dialog
        Dim pDialog As New PrintDialog

        'Instantiate and declare variable to hold result of print dialog (OK or CANCEL)
        Dim result As DialogResult = pDialog.ShowDialog

        'If pDialog result is OK,
        'Call printform subroutine to print this form (as an image)
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog; the margins and landscape setting
            ' made in PrintForm_QueryPageSettings are kept.
            PrintForm.PrinterSettings.PrinterName = pDialog.PrinterSettings.PrinterName
            ' The print button was hidden before the dialog so it does not appear in the printed
            ' image. It is shown again whether the dialog was confirmed or cancelled.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        'Show the print button again
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set margins for screen shot
        ' Margins are in hundredths of an inch, so left 20 and top 40 give 0.2 and 0.4 inch, with
        ' none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        'Set the orientation to landscape
        e.PageSettings.Landscape = True
    End Sub

    'Exit the application
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'open Are You Sure form
        P4_24E.Show()

        'Set form transfer variables
        f_back = "p4_30"
        f_exit = "p5_1"
        Me.Close()
    End Sub

    'Open About dialog
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    'Call help file
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

#End Region

#Region "Form Settings"

    ''' <summary>
    ''' OK and Main Menu are hidden on this screen, so navigation is through Back, Next and Exit.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    'Control mouseover images for buttons
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button swaps between an on and an off image. MouseLeave restores the same off image
        ' the designer sets, so the resting look stays unchanged.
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
