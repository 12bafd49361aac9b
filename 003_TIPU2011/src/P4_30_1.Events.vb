' Drives an employment correlation check screen: on load it positions and styles the form, sets
' which navigation buttons show, then fills an 8x8 grid from eight shared correlation arrays and
' tests only the diagonal cells. Each diagonal value outside the accepted band is coloured, listed
' in List1 and sets a shared flag. The flags decide which of three links can open the matching
' P4_31 form. The remaining handlers move between screens by showing another form and closing this
' one, print the client area in landscape, open the about box or help file, and swap button images
' on hover.
Option Strict Off
Option Explicit On

Imports Telum.Telum
Imports ESRI.ArcGIS.ADF.CATIDs
Imports ESRI.ArcGIS.ArcCatalogUI
Imports ESRI.ArcGIS.CatalogUI
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class P4_30_1
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public WithEvents _txtCat_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_11 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_12 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_13 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_19 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_20 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_21 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_27 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_28 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_29 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_35 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_36 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_37 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_43 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_44 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_45 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_51 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_52 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_53 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_59 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_60 As System.Windows.Forms.TextBox
	Public WithEvents _txtCat_61 As System.Windows.Forms.TextBox
	Public WithEvents _lblCurrEmpCat_2 As System.Windows.Forms.Label
	''' <summary>
	''' Label arrays from the VB6 compatibility library; LoadValues reads indexes 0 to 7 of each,
	''' one per employment category, as column and row headers.
	''' </summary>
	Public WithEvents lblCurrEmpCat As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _lblLagEmpCat_0 As System.Windows.Forms.Label
	Public WithEvents lblLagEmpCat As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _lblCurrEmpCat_7 As System.Windows.Forms.Label
	Public WithEvents _lblLagEmpCat_1 As System.Windows.Forms.Label
	Public WithEvents _lblCurrEmpCat_6 As System.Windows.Forms.Label
	Public WithEvents _lblCurrEmpCat_5 As System.Windows.Forms.Label
	Public WithEvents _lblLagEmpCat_2 As System.Windows.Forms.Label
	Public WithEvents _lblCurrEmpCat_4 As System.Windows.Forms.Label
	Public WithEvents _lblCurrEmpCat_3 As System.Windows.Forms.Label
	Public WithEvents _lblLagEmpCat_3 As System.Windows.Forms.Label
	Public WithEvents _lblCurrEmpCat_1 As System.Windows.Forms.Label
	Public WithEvents _lblCurrEmpCat_0 As System.Windows.Forms.Label
	Public WithEvents _lblLagEmpCat_4 As System.Windows.Forms.Label
	Public WithEvents _lblLagEmpCat_5 As System.Windows.Forms.Label
	Public WithEvents _lblLagEmpCat_6 As System.Windows.Forms.Label
	Public WithEvents _lblLagEmpCat_7 As System.Windows.Forms.Label
#End Region

	''' <summary>
	''' Position, colours and title image come from shared fields rather than from this form. The
	''' panel colour has alpha 100 of 255, so the background image partly shows through it.
	''' ButtonVisible runs before the grid is filled.
	''' </summary>
	Private Sub P4_30_1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
		'set background color, background image, title, background, location
		Me.BackColor = formBackColor
		Me.BackgroundImage = formBackground
		Me.BackgroundImageLayout = ImageLayout.Center
		picTitle.Image = formTitle
		lblProjectName.Text = region_name
		pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
		Call ButtonVisible()
		Call P4_30_1_LoadValues()

    End Sub

    Private Sub LoadValue1()

    End Sub

    ''' <summary>
    ''' Fills the 8x8 grid (index = row * 8 + column) with the employment correlation rows of the
    ''' data check: row r comes from corr_text_value(r + 1), whose token 0 names the row and tokens
    ''' 1 to 8 hold the values. Both headers show the employment categories. As the screen says,
    ''' only current to lag employment of the same type, the diagonal, is checked against the
    ''' expected range 0.75 to 0.95; a value out of it turns red, is listed, and enables its link as
    ''' on P4_30.
    ''' </summary>
    Private Sub P4_30_1_LoadValues()
        ' Each of the eight arrays is read at indexes 1 to 8, so each needs at least nine elements
        ' or the fill throws IndexOutOfRangeException; index 0 is never read.
        Dim rows()() As String = {corr_text_value1, corr_text_value2, corr_text_value3, corr_text_value4, corr_text_value5, corr_text_value6, corr_text_value7, corr_text_value8}
        Dim row, col As Integer
        Dim cell As TextBox

        ' curr_empl_cat is read at 1 to 8, with header position col showing category col + 1. Both
        ' header sets get the same names, so rows and columns are labelled alike.
        For col = 0 To 7
            lblCurrEmpCat(col).Text = curr_empl_cat(col + 1)
            lblLagEmpCat(col).Text = curr_empl_cat(col + 1)
        Next
        For row = 0 To 7
            For col = 0 To 7
                ' Index row * 8 + col lays the rows out one after another; for example, row 2,
                ' column 5 goes to txtCat(21). Every cell is shown as text, whether numeric or
                ' not.
                txtCat(row * 8 + col).Text = rows(row)(col + 1)
            Next
            ' row * 9 equals row * 8 + row, the cell whose column equals its row: row 0 gives
            ' txtCat(0), row 3 gives txtCat(27), row 7 gives txtCat(63). Off-diagonal cells are
            ' shown but never tested.
            cell = txtCat(row * 9)
            ' A diagonal cell that is blank or not numeric is skipped, with no colour, no list
            ' entry and no flag.
            If IsNumeric(cell.Text) Then
                ' The bands are tested in order, so each value lands in at most one: 0.1 or less,
                ' negatives included, is no correlation; 0.4 is low; 0.75 and 0.95 themselves
                ' pass; 0.96 is high. All three bands use the same colour, and only the list text
                ' tells them apart.
                If CDbl(cell.Text) <= 0.1 Then
                    List1.Items.Add(curr_empl_cat(row + 1) & ": See No Correlation.")
                    cell.ForeColor = ColorTranslator.FromOle(&HC0&)
                    no_flag = True
                ElseIf CDbl(cell.Text) < 0.75 Then
                    List1.Items.Add(curr_empl_cat(row + 1) & ": See Low Correlation.")
                    cell.ForeColor = ColorTranslator.FromOle(&HC0&)
                    low_flag = True
                ElseIf CDbl(cell.Text) > 0.95 Then
                    List1.Items.Add(curr_empl_cat(row + 1) & ": See High Correlation.")
                    cell.ForeColor = ColorTranslator.FromOle(&HC0&)
                    high_flag = True
                End If
            End If
        Next
        ' The flags are shared fields that this method only ever sets to True. A link is therefore
        ' enabled when its band was hit here, or when its flag already held True beforehand.
        lnkNoCorr.Enabled = no_flag
        lnkLowCorr.Enabled = low_flag
        lnkHiCorr.Enabled = high_flag
    End Sub
    ''' <summary>
    ''' Each link opens the detail form for its band and then changes its own text colour, so a
    ''' followed link looks different from the others.
    ''' </summary>
    Private Sub lnkNoCorr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lnkNoCorr.Click
        P4_31_A.Show()
        lnkNoCorr.ForeColor = ColorTranslator.FromOle(&H800080)
    End Sub

    Private Sub lnklowCorr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lnkLowCorr.Click
        P4_31_B.Show()
        lnkLowCorr.ForeColor = ColorTranslator.FromOle(&H800080)
    End Sub

    Private Sub lnkhiCorr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lnkHiCorr.Click
        P4_31_C.Show()
        lnkHiCorr.ForeColor = ColorTranslator.FromOle(&H800080)
    End Sub
    ''' <summary>
    ''' Disposing on close frees the form; the navigation handlers below close this form after
    ''' showing another, so each move also disposes it.
    ''' </summary>
    Private Sub P4_30_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()

    End Sub


	''' <summary>
	''' Next and Back show the neighbouring screen first and then close this one.
	''' </summary>
	Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
		P4_30_3.Show()
		Me.Close()
	End Sub


	Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
		P4_30.Show()
		Me.Close()
	End Sub


	Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
		Me.Close()
	End Sub

	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

		' The print button is hidden so it is left off the printed page, and it is shown again
		' whether the dialog was confirmed or cancelled. Only the chosen printer name is copied
		' from the dialog.
		btnPrint.Visible = False
		Dim pd As PrintDialog = New PrintDialog()
		Dim result As DialogResult = pd.ShowDialog()
		If result = DialogResult.OK Then
			PrintForm.PrinterSettings.PrinterName = pd.PrinterSettings.PrinterName
			PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
		End If
		btnPrint.Visible = True
	End Sub

	Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
		' Margins are in hundredths of an inch, in the order left, right, top, bottom: 0.2 inch
		' left, 0.4 inch top and none on the other sides. The page is turned to landscape.
		e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
		e.PageSettings.Landscape = True
	End Sub

	Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
		P4_24E.Show()
        ' With P4_24E already shown, this records this screen's key in f_back and the key of the
        ' screen Back leads to in f_exit, both shared fields, before closing.
        f_back = "p4_30_1"
        f_exit = "p4_30"
		Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the compiled help file at its keyword index, looking up TELUM.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Fixes which navigation buttons this screen offers. btnOK and btnReturnMain stay hidden, so
    ''' their click handlers can only run if something else shows them.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    ''' <summary>
    ''' Each hover pair swaps a button between its _on and _off resource images while the pointer is
    ''' over it.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.Resources.exit_off
    End Sub
End Class
