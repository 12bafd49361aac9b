''' <summary>
''' Full LANCON regression report for commercial land consumption, with its chart of observed
''' against predicted commercial land per employee by zone.
''' </summary>
Partial Public Class P6_14
    Inherits System.Windows.Forms.Form

    Dim min_x As Single
    Dim min_y As Single
    Dim max_x As Single
    Dim max_y As Single
    Dim norm_data(,) As Single

    Private Sub LoadForm()

        load_mapit_and_lancon_files.load_lancon_commercial()
        load_regress.load_regressreport_com()

        _txtReport_0.Text = Math.Round(CDbl(com_regress_val2), 3)
        _txtReport_1.Text = Math.Round(CDbl(com_regress_val3), 3)
        _txtReport_2.Text = Math.Round(CDbl(com_regress_val4), 3)
        _txtReport_3.Text = Math.Round(CDbl(com_regress_val5), 3)
        _txtReport_4.Text = Math.Round(CDbl(com_regress_val6), 3)

        _txtReport_5.Text = Math.Round(CDbl(com_regress_value1(1)), 3)
        _txtReport_6.Text = Math.Round(CDbl(com_regress_value1(2)), 3)
        _txtReport_7.Text = Math.Round(CDbl(com_regress_value1(3)), 3)
        _txtReport_8.Text = Math.Round(CDbl(com_regress_value1(4)), 3)
        _txtReport_9.Text = com_regress_value1(5)

        _txtReport_10.Text = Math.Round(CDbl(com_regress_value2(1)), 3)
        _txtReport_11.Text = Math.Round(CDbl(com_regress_value2(2)), 3)
        _txtReport_12.Text = Math.Round(CDbl(com_regress_value2(3)), 3)

        _txtReport_13.Text = Math.Round(CDbl(com_regress_value3(1)), 3)
        _txtReport_14.Text = Math.Round(CDbl(com_regress_value3(2)), 3)

        _txtReport_15.Text = Math.Round(CDbl(com_regress_value4(1)), 3)
        _txtReport_16.Text = Math.Round(CDbl(com_regress_value4(2)), 3)
        _txtReport_17.Text = Math.Round(CDbl(com_regress_value4(3)), 3)
        _txtReport_18.Text = com_regress_value4(4)
        _txtReport_19.Text = Math.Round(CDbl(com_regress_value4(5)), 3)
        _txtReport_20.Text = Math.Round(CDbl(com_regress_value4(6)), 3)

        _txtReport_21.Text = Math.Round(CDbl(com_regress_value5(1)), 3)
        _txtReport_22.Text = Math.Round(CDbl(com_regress_value5(2)), 3)
        _txtReport_23.Text = Math.Round(CDbl(com_regress_value5(3)), 3)
        _txtReport_24.Text = com_regress_value5(4)
        _txtReport_25.Text = Math.Round(CDbl(com_regress_value5(5)), 3)
        _txtReport_26.Text = Math.Round(CDbl(com_regress_value5(6)), 3)

        _txtReport_27.Text = Math.Round(CDbl(com_regress_value6(1)), 3)
        _txtReport_28.Text = Math.Round(CDbl(com_regress_value6(2)), 3)
        _txtReport_29.Text = Math.Round(CDbl(com_regress_value6(3)), 3)
        _txtReport_30.Text = com_regress_value6(4)
        _txtReport_31.Text = Math.Round(CDbl(com_regress_value6(5)), 3)
        _txtReport_32.Text = Math.Round(CDbl(com_regress_value6(6)), 3)

        _txtReport_33.Text = Math.Round(CDbl(com_regress_value7(1)), 3)
        _txtReport_34.Text = Math.Round(CDbl(com_regress_value7(2)), 3)
        _txtReport_35.Text = Math.Round(CDbl(com_regress_value7(3)), 3)
        _txtReport_36.Text = com_regress_value7(4)
        _txtReport_37.Text = Math.Round(CDbl(com_regress_value7(5)), 3)
        _txtReport_38.Text = Math.Round(CDbl(com_regress_value7(6)), 3)

        _txtReport_39.Text = Math.Round(CDbl(com_regress_value8(1)), 3)
        _txtReport_40.Text = Math.Round(CDbl(com_regress_value8(2)), 3)
        _txtReport_41.Text = Math.Round(CDbl(com_regress_value8(3)), 3)
        _txtReport_42.Text = com_regress_value8(4)
        _txtReport_43.Text = Math.Round(CDbl(com_regress_value8(5)), 3)
        _txtReport_44.Text = Math.Round(CDbl(com_regress_value8(6)), 3)

        _txtReport_45.Text = Math.Round(CDbl(com_regress_value9(1)), 3)
        _txtReport_46.Text = Math.Round(CDbl(com_regress_value9(2)), 3)
        _txtReport_47.Text = Math.Round(CDbl(com_regress_value9(3)), 3)
        _txtReport_48.Text = com_regress_value9(4)
        _txtReport_49.Text = Math.Round(CDbl(com_regress_value9(5)), 3)
        _txtReport_50.Text = Math.Round(CDbl(com_regress_value9(6)), 3)

        Dim xbar_x As Single
        Dim xbar_y As Single
        Dim std_dev_x As Single
        Dim std_dev_y As Single
        Dim sum_x As Single
        Dim sum_y As Single
        Dim total_x As Single
        Dim total_y As Single
        Dim i, o As Integer

        Dim x_normdist() As Single
        Dim y_normdist() As Single
        ReDim x_normdist(MAXZONES)
        ReDim y_normdist(MAXZONES)
        Dim xObj As Microsoft.Office.Interop.Excel.Application = UpgradeSupport.ExcelGlobal_definst.Application

        xObj.Visible = False
        xObj.EnableEvents = False

        Try
        sum_x = 0
        sum_y = 0

        For i = 1 To Val(zone_number)
            sum_x = sum_x + commercial(i, 2)
            sum_y = sum_y + commercial(i, 3)
        Next

        xbar_x = sum_x / Val(zone_number)

        total_x = 0
        For i = 1 To Val(zone_number)
            total_x = total_x + ((xbar_x - commercial(i, 2)) * (xbar_x - commercial(i, 2)))
        Next

        std_dev_x = Math.Sqrt(total_x / Val(zone_number))

        For i = 1 To Val(zone_number)
            x_normdist(i) = xObj.WorksheetFunction.NormDist(commercial(i, 2), xbar_x, std_dev_x, True)
        Next

        xbar_y = sum_y / Val(zone_number)

        total_y = 0
        For i = 1 To Val(zone_number)
            total_y = total_y + ((xbar_y - commercial(i, 3)) * (xbar_y - commercial(i, 3)))
        Next

        std_dev_y = Math.Sqrt(total_y / Val(zone_number))

        For i = 1 To Val(zone_number)
            y_normdist(i) = xObj.WorksheetFunction.NormDist(commercial(i, 3), xbar_y, std_dev_y, True)
        Next

        For i = 1 To Val(zone_number)
            norm_data(i, 0) = Math.Pow(10, commercial(i, 2))
            norm_data(i, 1) = Math.Pow(10, commercial(i, 3))
        Next

        Finally
        xObj.Workbooks.Close()
        xObj.Quit()
        xObj = Nothing
        End Try

        min_x = 100000
        min_y = 100000
        max_x = 0
        max_y = 0
        For i = 1 To Val(zone_number)
            min_x = Minimum(min_x, norm_data(i, 0))
            min_y = Minimum(min_y, norm_data(i, 1))
            max_x = Maximum(max_x, norm_data(i, 0))
            max_y = Maximum(max_y, norm_data(i, 1))
        Next i

        Dim range_x As Single = max_x - min_x
        Dim range_y As Single = max_y - min_y

        With Chart1
            .BackColor = System.Drawing.Color.FromArgb(100, 192, 192, 255)

            .Series(0).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
            .Series(0).IsVisibleInLegend = False  'Hide legend
            .Series(0).Color = Color.Red
            .ChartAreas(0).BackColor = Color.Transparent

            .ChartAreas(0).AxisX.Title = "Observed Commercial Land Per Employee"
            .ChartAreas(0).AxisX.TitleFont = New System.Drawing.Font("Arial", 8, FontStyle.Bold)
            .ChartAreas(0).AxisX.LabelStyle.Format = "#0.0000"
            .ChartAreas(0).AxisX.Minimum = min_x
            .ChartAreas(0).AxisX.Maximum = max_x
            .ChartAreas(0).AxisX.Interval = range_x / 5

            .ChartAreas(0).AxisY.Title = "Predicted Commercial Land Per Employee"
            .ChartAreas(0).AxisY.TitleFont = New System.Drawing.Font("Arial", 8, FontStyle.Bold)
            .ChartAreas(0).AxisY.LabelStyle.Format = "#0.0000"
            .ChartAreas(0).AxisY.Minimum = min_y
            .ChartAreas(0).AxisY.Maximum = max_y
            .ChartAreas(0).AxisY.Interval = range_y / 10

            For o = 1 To Val(zone_number)
                .Series(0).Points.AddXY(norm_data(o, 0), norm_data(o, 1))
            Next
        End With

    End Sub

    Private Sub P6_14_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
        ReDim norm_data(MAXZONES, 1)
        LoadForm()
    End Sub

    Private Sub P6_14_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_12C.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_12B.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        btnPrint.Visible = False
        Dim pdi As New PrintDialog
        If pdi.ShowDialog() = DialogResult.OK Then
            PrintForm1.PrinterSettings.PrinterName = pdi.PrinterSettings.PrinterName
            PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm1.QueryPageSettings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        f_back = "P6_14"
        f_exit = "P6_11"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

End Class
