' Shows a scatter chart comparing observed and estimated employment location per zone, one point
' per zone, for an employment category picked from a combo box. On load the form fills a shared
' observed/estimated array from emprese1 and draws it; each later selection refills the array from
' the recordset matching the combo index and redraws. The loadForm flag makes the first selection
' change after loading do nothing but arm the handler. The remaining handlers move between forms,
' print the client area in landscape and swap button images on hover.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class P6_51

    ''' <summary>
    ''' Holds one row per zone in rows 1 through zone_number, with column 0 the observed value and
    ''' column 1 the estimated value; row 0 is never filled, so zone_number can be at most 801.
    ''' </summary>
    Dim temp(801, 1) As Single
    ''' <summary>
    ''' Stays 0 until the first SelectedIndexChanged after load has been swallowed, then 1 so that
    ''' later selections reload the data and redraw.
    ''' </summary>
    Public loadForm As Integer

    ''' <summary>
    ''' Applies the shared look, fills the combo with employment_category(1) to
    ''' employment_category(empl_cat_count), and draws the first category from emprese1.
    ''' </summary>
    Private Sub P6_51_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim row As Integer
        Me.Location = New Point(ModGlobal.formLocationX, ModGlobal.formLocationY)
        BackColor = ModGlobal.formBackColor
        Me.BackgroundImage = ModGlobal.formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = ModGlobal.formTitle
        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()

        For i = 1 To empl_cat_count
            Combo1.Items.Add(employment_category(i))
        Next i
        ' The flag is reset before Combo1.Text is set, so a selection change raised during loading
        ' only flips the flag and does not reload the data already drawn from emprese1.
        loadForm = 0
        Combo1.Text = employment_category(1)
        If emprese1.RecordCount = 0 Then
            row = 0
        ElseIf emprese1.RecordCount > 0 Then
            emprese1.MoveLast()
            row = emprese1.RecordCount
        End If
        ' Rewinds to the first record before reading, since the branch above may have left the
        ' cursor on the last record.
        emprese1.MoveFirst()
        ' Reads zone_number records in order, one per zone, so the recordset's rows must be in
        ' zone order to match temp's rows.
        For i = 1 To Val(zone_number)
            temp(i, 0) = emprese1.Fields("Observed").Value
            temp(i, 1) = emprese1.Fields("Estimated").Value
            emprese1.MoveNext()
        Next i
        create_chart()
    End Sub

    Private Sub P6_51_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes on close, so the form's controls and chart are released each time the user
        ' leaves this screen.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Scans temp for the bounds of each column, fixes both axes to those bounds, then rebuilds the
    ''' single point series from scratch.
    ''' </summary>
    Private Sub create_chart()
        Dim ct As Integer
        ' The running minimums start at 100000 and the maximums at 0, so an axis minimum never
        ' exceeds 100000 and an axis maximum never falls below 0.
        Dim minimum_obs_emp As Single = 100000
        Dim minimum_est_emp As Single = 100000
        Dim maximum_obs_emp As Single = 0
        Dim maximum_est_emp As Single = 0
        For ct = 1 To Val(zone_number)
            minimum_obs_emp = Minimum(minimum_obs_emp, temp(ct, 0))
            minimum_est_emp = Minimum(minimum_est_emp, temp(ct, 1))
            maximum_obs_emp = Maximum(maximum_obs_emp, temp(ct, 0))
            maximum_est_emp = Maximum(maximum_est_emp, temp(ct, 1))
        Next ct

        ' The ranges set the gridline spacing: X is split into six steps and Y into five, so an
        ' observed range of 2 to 8 gives a range of 6 and an X interval of 1.
        Dim obs_range As Single = maximum_obs_emp - minimum_obs_emp
        Dim est_range As Single = maximum_est_emp - minimum_est_emp
        With Chart1
            .BackColor = Color.FromArgb(100, 192, 192, 255)
            ' Clearing and re-adding the series lets a redraw after a combo change replace the old
            ' points rather than add to them.
            .Series.Clear()
            .Series.Add("Series1")
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series(0).IsVisibleInLegend = False
            .Series(0).Color = Color.Red
            .ChartAreas(0).BackColor = Color.Transparent
            .ChartAreas(0).AxisX.Title = "Observed Employment Location"
            .ChartAreas(0).AxisX.TitleFont = New Font("Arial", 12, FontStyle.Bold)
            ' Both axes label to three decimal places because the plotted values can be
            ' fractional.
            .ChartAreas(0).AxisX.LabelStyle.Format = "#0.000"
            .ChartAreas(0).AxisX.Minimum = minimum_obs_emp
            .ChartAreas(0).AxisX.Maximum = maximum_obs_emp
            .ChartAreas(0).AxisX.Interval = obs_range / 6
            .ChartAreas(0).AxisY.Title = "Estimated Employment Location"
            .ChartAreas(0).AxisY.TitleFont = New Font("Arial", 12, FontStyle.Bold)
            .ChartAreas(0).AxisY.LabelStyle.Format = "#0.000"
            .ChartAreas(0).AxisY.Minimum = minimum_est_emp
            .ChartAreas(0).AxisY.Maximum = maximum_est_emp
            .ChartAreas(0).AxisY.Interval = est_range / 5
            Dim x As Integer
            ' Each zone becomes one point at (observed, estimated), so zones near the diagonal are
            ' those the estimate matches.
            For x = 1 To Val(zone_number)
                .Series(0).Points.AddXY(temp(x, 0), temp(x, 1))
            Next x
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_58.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_47.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides the print button while the dialog is open and while printing, so the button does not
    ''' appear in the printed image; it is shown again whether or not the user cancels.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        btnPrint.Visible = False

        Dim objPrintDiag As System.Windows.Forms.PrintDialog
        objPrintDiag = New System.Windows.Forms.PrintDialog()
        Dim result As DialogResult

        result = objPrintDiag.ShowDialog()

        If result = DialogResult.OK Then
            ' Only the chosen printer name is copied over; other settings picked in the dialog are
            ' not passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = objPrintDiag.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so only a small left
        ' and top margin is kept.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' Opens P6_E and sets the shared f_back and f_exit values, this form and P6_47, before
    ''' closing.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_51"
        f_exit = "P6_47"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Combo index i matches employment_category(i + 1), and cases 0 to 7 read from emprese1 to
    ''' emprese8; an index outside 0 to 7 leaves temp as it was but still redraws.
    ''' </summary>
    Private Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        If loadForm = 1 Then
            Dim index As Integer
            Dim x As Integer
            index = Combo1.SelectedIndex
            Select Case index
                Case 0
                    ' Each case rewinds its recordset first, because an earlier selection may have
                    ' left the cursor at the end.
                    emprese1.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese1.Fields("Observed").Value
                        temp(x, 1) = emprese1.Fields("Estimated").Value
                        emprese1.MoveNext()
                    Next x
                Case 1
                    emprese2.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese2.Fields("Observed").Value
                        temp(x, 1) = emprese2.Fields("Estimated").Value
                        emprese2.MoveNext()
                    Next x
                Case 2
                    emprese3.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese3.Fields("Observed").Value
                        temp(x, 1) = emprese3.Fields("Estimated").Value
                        emprese3.MoveNext()
                    Next x
                Case 3
                    emprese4.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese4.Fields("Observed").Value
                        temp(x, 1) = emprese4.Fields("Estimated").Value
                        emprese4.MoveNext()
                    Next x
                Case 4
                    emprese5.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese5.Fields("Observed").Value
                        temp(x, 1) = emprese5.Fields("Estimated").Value
                        emprese5.MoveNext()
                    Next x
                Case 5
                    emprese6.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese6.Fields("Observed").Value
                        temp(x, 1) = emprese6.Fields("Estimated").Value
                        emprese6.MoveNext()
                    Next x
                Case 6
                    emprese7.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese7.Fields("Observed").Value
                        temp(x, 1) = emprese7.Fields("Estimated").Value
                        emprese7.MoveNext()
                    Next x
                Case 7
                    emprese8.MoveFirst()
                    For x = 1 To Val(zone_number)
                        temp(x, 0) = emprese8.Fields("Observed").Value
                        temp(x, 1) = emprese8.Fields("Estimated").Value
                        emprese8.MoveNext()
                    Next x
            End Select
            ' Redraws with the axis bounds worked out again, since each category can span a
            ' different range.
            create_chart()
        ElseIf loadForm = 0 Then
            loadForm = 1
        End If
    End Sub

    ''' <summary>
    ''' Sets which buttons this screen shows: navigation, print and exit are visible, while OK and
    ''' Return to Main are hidden, although their click handlers still exist.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

#Region "Button Effects"

    ''' <summary>
    ''' Each pair of mouse handlers below swaps a button between its "on" image while hovered and
    ''' its "off" image otherwise.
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

#End Region

End Class
