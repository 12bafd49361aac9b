' Builds a policy-selection form with one row per forecast period, each row holding a year label
' plus employment and household checkboxes. On Next, the ticked boxes are written into the shared
' ifConstraint array under the constraint type read from lblConstraintType. The matching
' constraint editors then open one after another through TELUM_FORM. Results pass back to the
' caller through the shared TELUMFORMReturnValue. Exit and Back set that value before closing; OK
' and Return Main close without changing it.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class P7_5_BC
    Public Sub New()
        InitializeComponent()
        ' btnNext_Click has no Handles clause, so it is wired up only here; adding Handles as well
        ' would make it run twice per click.
        AddHandler btnNext.Click, AddressOf btnNext_Click
    End Sub
    Private Sub P7_5_BC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim j1 As Short
        Dim curr_year As Short
        Dim lag_year As Short
        Dim last_base_year As Short
        Dim last_forecast_year As Short

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 makes the panel partly transparent over the centred background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        Call ButtonVisible()

        curr_year = Int(CDbl(modForecast.curr_year))
        ' The shared lag_year is a year, so the local copy becomes the step between forecasts. For
        ' example, 2010 minus 2005 gives a step of 5.
        lag_year = curr_year - Int(CDbl(modForecast.lag_year))

        'First year
        last_base_year = curr_year + lag_year

        'Last year
        last_forecast_year = curr_year + lag_year * Int(CDbl(forecast_time_pds))

        '********************************************************************
        'Form used to select policies
        '********************************************************************

        'Lables at top of page 
        lblYear(0).Text = "Year " & last_base_year

        'Match labels to forecast layers
        'The first forecast is made in the current year (after the current
        'data has been loaded into the database) and the last forecast
        'is made lag_year before the end of the model run.
        For j1 = 1 To Int(CDbl(forecast_time_pds)) - 1
            ' Index 0 of each control array already exists, so the loop loads only indices 1 to
            ' forecast_time_pds - 1, giving one row per period. With a step of 5, a first year of
            ' 2015 and 4 periods, the rows read 2015, 2020, 2025 and 2030.
            lblYear.Load(j1)
            ' Each new control sits 500 twips below the previous one; the position is converted
            ' through twips so the spacing matches the VB6 layout at any screen DPI.
            lblYear(j1).Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(lblYear(j1 - 1).Top) + 500)
            lblYear(j1).Text = "Year " & CInt(last_base_year + lag_year * j1)
            lblYear(j1).Visible = True

            chkEmployment.Load(j1)
            chkEmployment(j1).Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(chkEmployment(j1 - 1).Top) + 500)
            chkEmployment(j1).Visible = True

            chkHousehold.Load(j1)
            chkHousehold(j1).Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(chkHousehold(j1 - 1).Top) + 500)
            chkHousehold(j1).Visible = True

        Next
    End Sub
    ''' <summary>
    ''' The form is disposed as soon as it closes, so it cannot be shown again after closing.
    ''' </summary>
    Private Sub P7_5_BC_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Row j1 is forecast period j1 + 1. The ticked boxes set the flags of this constraint type, then
    ''' each ticked box opens the constraint editor for its year; Back there returns to this form.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim j1 As Short
        Dim rows As Short = Int(CDbl(forecast_time_pds))
        Dim ConstraintType As Short = CShort(lblConstraintType.Text)
        Dim fyear As Short
        Dim result As Short

        ' This clamp keeps row 0 in the loops even when forecast_time_pds is below 1, because that
        ' row always exists.
        If rows < 1 Then rows = 1
        For j1 = 0 To rows - 1
            ' The flags are stored before any editor opens, so they are already recorded if the
            ' user later leaves through Back or Exit.
            ifConstraint(ConstraintType, j1 + 1, 1) = chkEmployment(j1).Checked
            ifConstraint(ConstraintType, j1 + 1, 2) = chkHousehold(j1).Checked
        Next
        For j1 = 0 To rows - 1
            ' Mid from position 6 drops the five-character "Year " prefix, so "Year 2015" parses
            ' as 2015.
            fyear = CShort(Mid(lblYear(j1).Text, 6))
            ' Starting at TELUMNext lets the household editor open even when the employment box is
            ' unticked.
            result = TELUMNext
            If chkEmployment(j1).Checked Then result = TELUM_FORM(ConstraintType, "Employee", fyear, 0)
            ' The household editor opens only when the employment editor was skipped or itself
            ' returned TELUMNext.
            If result = TELUMNext And chkHousehold(j1).Checked Then result = TELUM_FORM(ConstraintType, "Household", fyear, 0)
            If result = TELUMExit Then
                Call Me.Close()
                Exit Sub
            ElseIf result = TELUMBack Then
                Exit Sub
            End If
        Next
        ' This is reached only when every ticked editor returned TELUMNext.
        TELUMFORMReturnValue = TELUMNext
        Call Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Back reports 2 to the caller through the shared return value.
        TELUMFORMReturnValue = 2
        Call Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Call Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnPrint.Click
        ' The button is hidden during printing so it does not appear in the captured window image.
        btnPrint.Visible = False
        Dim PrintDialog1 As New PrintDialog
        Dim result As System.Windows.Forms.DialogResult = PrintDialog1.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 20 left and 40 top, with no right or bottom
        ' margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Exit reports 1 to the caller through the shared return value.
        TELUMFORMReturnValue = 1
        Call Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' This opens the compiled help file at its index.
        Call Help.ShowHelp(Me, "TelumHelp.chm", Windows.Forms.HelpNavigator.AssociateIndex)
    End Sub
    ''' <summary>
    ''' Only Exit, Back and Next are shown, so OK, Print and Return Main cannot be reached on this
    ''' form.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' Each button swaps between an "on" and an "off" image as the pointer enters and leaves it.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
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

End Class
