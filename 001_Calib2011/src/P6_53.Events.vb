' Drives one page of a multi-form report sequence: a form holding numbered read-only report text
' boxes and caption labels, plus buttons that move to neighbouring pages. On load it takes its
' position, colours, background and title image from shared settings, so every page in the
' sequence looks the same and opens in the same place. It then sets which buttons show before
' calling LoadForm. Back and Next open the neighbouring page before closing this one. Exit opens
' the exit form and records this page and the previous page in the shared f_back and f_exit
' values.
Partial Public Class P6_53
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forty-four report text boxes, indexed 0 to 43, are declared WithEvents so Handles clauses
    ''' can attach to them, though no handler here uses them.
    ''' </summary>
    Public WithEvents _txtReport_43 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_42 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_41 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_40 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_39 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_38 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_37 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_36 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_35 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_34 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_33 As System.Windows.Forms.TextBox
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
    Public WithEvents _txtReport_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_0 As System.Windows.Forms.TextBox
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A VB6-compatibility control array that lets the numbered _Label3 captions be handled as one
    ''' indexed group.
    ''' </summary>
    Public WithEvents LabelArray1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _Label3_5 As System.Windows.Forms.Label
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_4 As System.Windows.Forms.Label
    Public WithEvents _Label3_23 As System.Windows.Forms.Label
    Public WithEvents _Label3_18 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

#Region "Form Load"
    Private Sub P6_53_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Shared coordinates keep each page of the sequence at the same screen position when one
        ' replaces another.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        picTitle.Image = formTitle
        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel semi-transparent, so the centred background
        ' image still shows through.
        pnlBackground.BackColor = System.Drawing.Color.FromArgb(100, 34, 69, 138)

        ' Button visibility is set before LoadForm runs, so the page's controls are configured
        ' before its data is loaded.
        Call ButtonVisible()
        LoadForm()

    End Sub

    Private Sub P6_53_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Disposing on close means the next use of the default P6_53 instance builds a fresh form
        ' and runs Load again.
        Me.Dispose()

    End Sub
#End Region

#Region "Command Button & Link Label Events..."
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' The next page is shown before this one closes, so another report page is already open
        ' when this one goes away.
        P6_57.Show()
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        P6_52.Show()
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Print form with header

        btnPrint.Visible = False

        ' Print hides its own button so the button does not appear on the printed image.
        ' Visibility is restored afterwards whether the dialog was confirmed or cancelled.
        Dim MyPrintDialog_07 As System.Windows.Forms.PrintDialog
        Dim DResult_07 As DialogResult

        MyPrintDialog_07 = New PrintDialog()

        DResult_07 = MyPrintDialog_07.ShowDialog()

        ' See if OK was pressed.
        If DResult_07 = Windows.Forms.DialogResult.OK Then
            ' If so, set printer settings and print.
            PrintForm.PrinterSettings.PrinterName = MyPrintDialog_07.PrinterSettings.PrinterName
            ' Only the printer name is copied from the dialog. CompatibleModeClientAreaOnly
            ' captures the form's client area without its title bar or border.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If

        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top, bottom in hundredths of an inch, so this gives 0.2 inch
        ' on the left, 0.4 inch on top and none elsewhere. Landscape suits the wide form.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        P6_E.Show()
        ' These shared names tell the exit form which page to return to ("P6_53") and which page
        ' precedes it ("P6_52").
        f_back = "P6_53"
        f_exit = "P6_52"
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' Opens the compiled help file at its keyword index, positioned on the "TELUM" entry, with
        ' this form as owner.
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

    End Sub

    Private Sub lblEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEmp.Click

        ' The detail form opens modelessly and this page stays open beside it, unlike the Back and
        ' Next navigation.
        P6_53A.Show()

    End Sub

    Private Sub lblTValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTValue.Click

        P6_59.Show()

    End Sub
#End Region

#Region "Button Visible Sub Routine"
    ''' <summary>
    ''' On this page Back, Next, Print and Exit are shown, while OK and Return-to-Main are hidden,
    ''' because it sits in the middle of the page sequence.
    ''' </summary>
    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub
#End Region

End Class
