' Shows one report page in a chain of forms: it fills text boxes on load, sets which navigation
' buttons appear, and moves to neighbouring forms. Load first applies placement and appearance
' values defined outside this class, then sets the buttons, then fills the boxes. Each navigation
' handler shows the target form before closing this one, and closing always disposes the form.
' Printing hides the print button while the page is captured, and a page-settings handler sets
' landscape and margins for each page.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Windows.Forms

Partial Public Class P6_57
	Inherits System.Windows.Forms.Form

  Public WithEvents _txtReport_28 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_27 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_26 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_25 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_24 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_23 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_22 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_21 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_20 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_19 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_18 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_17 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_16 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_15 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_14 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_13 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_12 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_11 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_10 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_9 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_8 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_0 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_1 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_2 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_3 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_4 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_5 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_6 As System.Windows.Forms.TextBox
  Public WithEvents _txtReport_7 As System.Windows.Forms.TextBox
  Public WithEvents _lblHH_7 As System.Windows.Forms.Label
  ''' <summary>
  ''' LabelArray is the VB6-compatibility control array, which lets labels be reached by index the
  ''' way VB6 control arrays were.
  ''' </summary>
  Public WithEvents lblHH As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
  Public WithEvents _lblHH_6 As System.Windows.Forms.Label
  Public WithEvents _lblHH_5 As System.Windows.Forms.Label
  Public WithEvents _lblHH_4 As System.Windows.Forms.Label
  Public WithEvents _lblHH_3 As System.Windows.Forms.Label
  Public WithEvents _lblHH_2 As System.Windows.Forms.Label
  Public WithEvents _lblHH_1 As System.Windows.Forms.Label
  Public WithEvents _lblHH_0 As System.Windows.Forms.Label
  Public WithEvents _Label3_18 As System.Windows.Forms.Label
  Public WithEvents _Label3_4 As System.Windows.Forms.Label
  Public WithEvents lblEmp As System.Windows.Forms.Label
  Public WithEvents _Label3_1 As System.Windows.Forms.Label
	
	Private Sub P6_57_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Position, colours, background and title image come from values held outside this form,
		' so its look follows whatever those values are set to.
		Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
		Me.BackColor = formBackColor
		Me.BackgroundImage = formBackground
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		picTitle.Image = formTitle
		lblProjectName.Text = modCalib.region_name
        ' An alpha of 100 out of 255 makes the panel about 40% opaque, so the centred background
        ' image shows through the blue.
        pnlBackground.BackColor = System.Drawing.Color.FromArgb(100, 34, 69, 138)

        ' Button visibility is set before the text boxes are filled, so the buttons shown do not
        ' depend on the report contents.
        ButtonVisible()
        'Fill text box
        FillTextBox()

        'Fill text box
        FillTextBox()
    End Sub

    Private Sub P6_57_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Disposing on close frees the form's controls, so a later reference to this form's
		' default instance gets a new instance.
		Me.Dispose()
	End Sub


    Private Sub lblTValue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblTValue.Click
        ' Show is modeless, so P6_59 opens alongside this form and this form stays open.
        P6_59.Show()

	End Sub
	
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		Me.Close()

	End Sub
	
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is opened before this one closes and disposes itself.
        P6_54.Show()
        Me.Close()
    End Sub
	
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_53.Show()
        Me.Close()
	End Sub
	
	Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
		Me.Close()
	End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintDialog1 As New PrintDialog
        Dim dlgresult As DialogResult

        btnPrint.Visible = False
        dlgresult = PrintDialog1.ShowDialog()
        If dlgresult = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied from the dialog; the other dialog settings are not
            ' passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' This option prints the client area only, leaving out the title bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins takes left, right, top, bottom in hundredths of an inch, so this gives a 0.2
        ' inch left margin and a 0.4 inch top margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub



    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        ' These shared variables record this form as the place to go back to and P6_53 as the exit
        ' target, for use by the confirmation form P6_E.
        f_back = "P6_57"
        f_exit = "P6_53"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, positioned on the keyword "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' This form is a middle step in the chain: Back, Next, Print and Exit are shown, while OK and
    ''' Return Main are hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub


End Class
