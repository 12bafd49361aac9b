' Shows one report page as a form of 33 read-only style text boxes and indexed header labels, and
' its look comes from shared form-wide values at load time. On load it applies location, colours,
' background, title image and project name, sets which navigation buttons show, then calls
' LoadForm to fill the page. Back and Next open the neighbouring report forms P6_54 and P6_55 and
' close this one. Exit opens P6_E after storing where to go back or exit to. Print sends the
' client area to a chosen printer in landscape.
Partial Public Class P6_61
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Report cells numbered 0 to 32. Their declaration order here is not their index order.
    ''' </summary>
    Public WithEvents _txtReport_32 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_31 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_30 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_29 As System.Windows.Forms.TextBox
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
    ''' VB6 compatibility control array that lets the _lblHH_n header labels be reached by index as
    ''' well as by their own fields.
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
    Public WithEvents _Label3_1 As System.Windows.Forms.Label

    Private Sub P6_61_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Position, colours and images come from shared values rather than the designer, so every
        ' report form opens in the same place and style.
        Location = New Point(formLocationX, formLocationY)
        BackColor = formBackColor
        BackgroundImage = formBackground
        BackgroundImageLayout = ImageLayout.Center

        'Title Image begin
        picTitle.Image = formTitle        'Title Image end

        'Project Name begin
        lblProjectName.Text = region_name          'Project Name end

        'Panel Background begin
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)        'Panel Background end
        ' Button visibility is set before LoadForm, so the navigation layout is fixed before the
        ' report content is filled.
        ButtonVisible()
        LoadForm()
    End Sub


    Private Sub P6_61_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form once closed, so a later access through My.Forms creates a fresh
        ' instance that runs Load again.
        Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is shown before this one closes, so the application still has a visible
        ' window at every point.
        My.Forms.P6_55.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        My.Forms.P6_54.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click



        ' Hides the Print button while printing so it is left out of the printed image. It is
        ' shown again afterwards whether or not the dialog was cancelled.
        btnPrint.Visible = False

        Dim PrintDialog1 As New PrintDialog()
        Dim PrintDialogResult As DialogResult = PrintDialog1.ShowDialog()
        If PrintDialogResult = Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints only the form's client area, without the title
            ' bar or borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 0.2 inch left, 0.4 inch top, no right or bottom
        ' margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        My.Forms.P6_E.Show()
        ' Stores this form as the back target and P6_54 as the exit target in shared variables for
        ' P6_E to read.
        f_back = "P6_61"
        f_exit = "P6_54"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Opens the About form modally, so this form waits until it closes.
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index at the entry TELUM.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub


    ''' <summary>
    ''' Fixed button layout for this page: Back, Next, Print and Exit are shown, while OK and Return
    ''' to Main are hidden even though their handlers exist.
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
