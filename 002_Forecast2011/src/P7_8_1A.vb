' Lets the user pick one forecast run from the "runtype" table, marks it as the current run in the
' database, and then moves on to form P7_8_1C. On load, LoadForm fills the combo from the shared
' arrays run_type and run_type_desc, so those arrays and tot_num_runs must already be filled
' before this form opens. btnNext_Click writes yn_current_run back for every row and sets
' iFcst_run. It then rereads all rows into the shared arrays so later forms see the new flags. The
' other buttons route to neighbouring forms, and the mouse handlers swap button images.
Imports DAO
Imports System.Data.OleDb
Imports ADODB

Public Class P7_8_1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the combo selection as a 1-based position, but only once loadForm1 has reached 1.
    ''' </summary>
    Dim txtcombo1 As Short
    ''' <summary>
    ''' LoadForm sets this to 0, and the first SelectedIndexChanged only raises it to 1. For
    ''' example, picking item 3 first records nothing, and then picking item 2 sets txtcombo1 to 2.
    ''' </summary>
    Dim loadForm1 As Short

    ''' <summary>
    ''' Applies the shared look first, then sets which buttons show, then fills the combo.
    ''' </summary>
    Private Sub P7_8_1A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 makes the panel semi-transparent over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        Call ButtonVisible()
        Call LoadForm()
    End Sub

    Private Sub P7_8_1A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim i As Integer
        ' A combo text of "***" is turned away before any database write.
        If Combo1.Text = "***" Then
            MsgBox("Your selection is not a valid option. Please select another forecast run.", MsgBoxStyle.OkOnly, "TELUM")
            Exit Sub
        End If

        '***retrieve new year and year type***
        RUN_TYPE_tbl = bl_forecast_in.OpenRecordset("runtype", RecordsetTypeEnum.dbOpenDynaset)
        ' In a DAO dynaset, RecordCount only counts rows reached so far, so MoveLast is needed to
        ' get the full count before returning to the first row.
        RUN_TYPE_tbl.MoveFirst()
        RUN_TYPE_tbl.MoveLast()
        tot_num_runs = RUN_TYPE_tbl.RecordCount
        RUN_TYPE_tbl.MoveFirst()
        ' Row i pairs with combo item i-1 because the combo was filled from the arrays in the same
        ' order. For example, SelectedIndex 2 sets row 3 to True and iFcst_run to 3, and every
        ' other row to False. With no selection (-1), every row becomes False and iFcst_run keeps
        ' its old value.
        For i = 1 To tot_num_runs
            ' Each row needs Edit before its field changes, and Update commits the row before the
            ' cursor moves on.
            RUN_TYPE_tbl.Edit()
            If i = Combo1.SelectedIndex + 1 Then
                RUN_TYPE_tbl.Fields("yn_current_run").Value = True
                iFcst_run = i
            Else
                RUN_TYPE_tbl.Fields("yn_current_run").Value = False
            End If
            RUN_TYPE_tbl.Update()
            RUN_TYPE_tbl.MoveNext()
        Next
        RUN_TYPE_tbl.MoveFirst()

        ' This second pass reloads the shared 1-based arrays so that yn_current_run matches what
        ' was just written.
        RUN_TYPE_tbl.MoveLast()
        tot_num_runs = RUN_TYPE_tbl.RecordCount
        RUN_TYPE_tbl.MoveFirst()
        For i = 1 To tot_num_runs
            run_type(i) = RUN_TYPE_tbl.Fields("run_type").Value
            run_type_desc(i) = RUN_TYPE_tbl.Fields("run_type_desc").Value
            run_type_fy(i) = RUN_TYPE_tbl.Fields("run_type_num_fcst_yrs").Value
            yn_current_run(i) = RUN_TYPE_tbl.Fields("yn_current_run").Value
            RUN_TYPE_tbl.MoveNext()
        Next
        RUN_TYPE_tbl.Close()

        ' The next form is shown before this one closes.
        P7_8_1C.Show()
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_8_1.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden so it does not appear in the printed image, and it is shown again
        ' whatever the dialog returns.
        btnPrint.Visible = False
        Dim objThisPrintDialog As New System.Windows.Forms.PrintDialog
        Dim eResult As DialogResult = objThisPrintDialog.ShowDialog
        If eResult = System.Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = objThisPrintDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 20 on the left and 40 on the top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Tells P7_E which forms to go to when the user backs out or exits.
        f_back = "P7_8_1a"
        f_exit = "P7_8_1"
        P7_E.Show()
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    Private Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        ' This skips the first change event after loading and records every later selection as a
        ' 1-based position.
        If loadForm1 = 1 Then
            txtcombo1 = Combo1.SelectedIndex + 1
        ElseIf loadForm1 = 0 Then
            loadForm1 = 1
        End If
    End Sub
    Private Sub LoadForm()
        Dim j As Integer
        Dim sCombo1() As String
        ' The array has slots 0 to 100 and slot 0 is never used, so more than 100 runs would index
        ' past its end.
        ReDim sCombo1(100)

        For j = 1 To tot_num_runs
            ' Each entry joins the run code and its description, for example "2: Trend".
            sCombo1(j) = run_type(j) + ": " + run_type_desc(j)
        Next

        For j = 1 To tot_num_runs
            Combo1.Items.Add(sCombo1(j))
        Next

        ' This resets the flag so that the next selection change is skipped as described above.
        loadForm1 = 0

    End Sub
    ''' <summary>
    ''' Only Exit, Back and Next are visible on this step of the wizard.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' Each MouseEnter/MouseLeave pair swaps between the "on" and "off" resource images for hover
    ''' feedback.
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
