' Shows a residential calibration report as 57 text boxes and a scatter chart, and lets the user
' move to neighbouring report forms, print the screen or leave. On Load the form allocates
' norm_data and then calls LoadForm. LoadForm calls two loaders and then reads the module-level
' res_regress_* values and the residential table. For each zone it computes the mean and
' population standard deviation of residential columns 3 and 2, gets cumulative normal
' probabilities from a hidden Excel instance, and plots 10 raised to each zone's column-3 value
' against 10 raised to its column-2 value. Any failure on that path goes to one error handler,
' which shuts Excel down if it is still held and shows a message.
Imports System.Windows.Forms
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class P6_13
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The bounds of the plotted data. LoadForm seeds them and then narrows them, and they become
    ''' the chart's axis limits.
    ''' </summary>
    Dim min_x As Single
    Dim min_y As Single
    Dim max_x As Single
    Dim max_y As Single
    ''' <summary>
    ''' One row per zone, with column 0 as the X value and column 1 as the Y value. P6_13_Load sizes
    ''' it to 0..801 by 0..1 before LoadForm runs, and row 0 is never filled.
    ''' </summary>
    Dim norm_data(,) As Single

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' The report boxes are numbered in the order LoadForm fills them, from _txtReport_0 up to
    ''' _txtReport_56.
    ''' </summary>
    Public WithEvents _txtReport_56 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_55 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_54 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_53 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_52 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_51 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_50 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_49 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_48 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_47 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_46 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_45 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_44 As System.Windows.Forms.TextBox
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
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart

    ''' <summary>
    ''' Fills the report boxes, works out the normal-distribution figures, and builds the chart. It
    ''' relies on norm_data having been allocated and on zone_number naming no more than 801 zones.
    ''' If a zone index goes past 801, or a value is not numeric, the error jumps to ERROR_HANDLER
    ''' and the rest of the form stays as it was.
    ''' </summary>
    Private Sub LoadForm()

        Dim i, j, k, Diff, Diff_2 As Integer
        Dim Average As Single
        Dim Variance As Single
        Dim Std_Dev As Single
        Dim Average_2 As Single
        Dim Variance_2 As Single
        Dim Std_Dev_2 As Single
        ' The arrays hold indices 0..801. The loops use 1..zone_number, so index 0 stays at zero.
        Dim Prob(801) As Single
        Dim Prob_2(801) As Single
        Dim range_x, range_y As Single

        On Error GoTo ERROR_HANDLER

        ' Both loaders must run before the reads below, because every value shown and plotted
        ' comes from the shared res_regress_* and residential data.
        Call load_lancon_residential()
        Call load_regressreport_res()

        ' Each numeric value is converted to Double and rounded to three decimals before it is put
        ' into Text; for example 0.123456 shows as 0.123. The lines that assign an element
        ' directly, such as index 5 of res_regress_value1 and index 4 of value4 through value10,
        ' show it unrounded.
        _txtReport_0.Text = Math.Round(CDbl(res_regress_val2), 3)
        _txtReport_1.Text = Math.Round(CDbl(res_regress_val3), 3)
        _txtReport_2.Text = Math.Round(CDbl(res_regress_val4), 3)
        _txtReport_3.Text = Math.Round(CDbl(res_regress_val5), 3)
        _txtReport_4.Text = Math.Round(CDbl(res_regress_val6), 3)
        _txtReport_5.Text = Math.Round(CDbl(res_regress_value1(1)), 3)
        _txtReport_6.Text = Math.Round(CDbl(res_regress_value1(2)), 3)
        _txtReport_7.Text = Math.Round(CDbl(res_regress_value1(3)), 3)
        _txtReport_8.Text = Math.Round(CDbl(res_regress_value1(4)), 3)
        _txtReport_9.Text = res_regress_value1(5)
        _txtReport_10.Text = Math.Round(CDbl(res_regress_value2(1)), 3)
        _txtReport_11.Text = Math.Round(CDbl(res_regress_value2(2)), 3)
        _txtReport_12.Text = Math.Round(CDbl(res_regress_value2(3)), 3)
        _txtReport_13.Text = Math.Round(CDbl(res_regress_value3(1)), 3)
        _txtReport_14.Text = Math.Round(CDbl(res_regress_value3(2)), 3)
        _txtReport_15.Text = Math.Round(CDbl(res_regress_value4(1)), 3)
        _txtReport_16.Text = Math.Round(CDbl(res_regress_value4(2)), 3)
        _txtReport_17.Text = Math.Round(CDbl(res_regress_value4(3)), 3)
        _txtReport_18.Text = res_regress_value4(4)
        _txtReport_19.Text = Math.Round(CDbl(res_regress_value4(5)), 3)
        _txtReport_20.Text = Math.Round(CDbl(res_regress_value4(6)), 3)
        _txtReport_21.Text = Math.Round(CDbl(res_regress_value5(1)), 3)
        _txtReport_22.Text = Math.Round(CDbl(res_regress_value5(2)), 3)
        _txtReport_23.Text = Math.Round(CDbl(res_regress_value5(3)), 3)
        _txtReport_24.Text = res_regress_value5(4)
        _txtReport_25.Text = Math.Round(CDbl(res_regress_value5(5)), 3)
        _txtReport_26.Text = Math.Round(CDbl(res_regress_value5(6)), 3)
        _txtReport_27.Text = Math.Round(CDbl(res_regress_value6(1)), 3)
        _txtReport_28.Text = Math.Round(CDbl(res_regress_value6(2)), 3)
        _txtReport_29.Text = Math.Round(CDbl(res_regress_value6(3)), 3)
        _txtReport_30.Text = res_regress_value6(4)
        _txtReport_31.Text = Math.Round(CDbl(res_regress_value6(5)), 3)
        _txtReport_32.Text = Math.Round(CDbl(res_regress_value6(6)), 3)
        _txtReport_33.Text = Math.Round(CDbl(res_regress_value7(1)), 3)
        _txtReport_34.Text = Math.Round(CDbl(res_regress_value7(2)), 3)
        _txtReport_35.Text = Math.Round(CDbl(res_regress_value7(3)), 3)
        _txtReport_36.Text = res_regress_value7(4)
        _txtReport_37.Text = Math.Round(CDbl(res_regress_value7(5)), 3)
        _txtReport_38.Text = Math.Round(CDbl(res_regress_value7(6)), 3)
        _txtReport_39.Text = Math.Round(CDbl(res_regress_value8(1)), 3)
        _txtReport_40.Text = Math.Round(CDbl(res_regress_value8(2)), 3)
        _txtReport_41.Text = Math.Round(CDbl(res_regress_value8(3)), 3)
        _txtReport_42.Text = res_regress_value8(4)
        _txtReport_43.Text = Math.Round(CDbl(res_regress_value8(5)), 3)
        _txtReport_44.Text = Math.Round(CDbl(res_regress_value8(6)), 3)
        _txtReport_45.Text = Math.Round(CDbl(res_regress_value9(1)), 3)
        _txtReport_46.Text = Math.Round(CDbl(res_regress_value9(2)), 3)
        _txtReport_47.Text = Math.Round(CDbl(res_regress_value9(3)), 3)
        _txtReport_48.Text = res_regress_value9(4)
        _txtReport_49.Text = Math.Round(CDbl(res_regress_value9(5)), 3)
        _txtReport_50.Text = Math.Round(CDbl(res_regress_value9(6)), 3)
        _txtReport_51.Text = Math.Round(CDbl(res_regress_value10(1)), 3)
        _txtReport_52.Text = Math.Round(CDbl(res_regress_value10(2)), 3)
        _txtReport_53.Text = Math.Round(CDbl(res_regress_value10(3)), 3)
        _txtReport_54.Text = res_regress_value10(4)
        _txtReport_55.Text = Math.Round(CDbl(res_regress_value10(5)), 3)
        _txtReport_56.Text = Math.Round(CDbl(res_regress_value10(6)), 3)

        'Use Excel to compute the normal distributions.
        '**Normality Charts**
        '********************************************************
        Dim oXL As Excel.Application
        Dim oBook As Excel.Workbook

        ' Excel is used only for WorksheetFunction.NormDist. It is kept invisible and its events
        ' are turned off so it does not show up or run workbook code while the form loads.
        oXL = UpgradeSupport.ExcelGlobal_definst.Application
        oXL.Visible = False
        oXL.EnableEvents = False

        ' The first pass sums column 3 into Average and column 2 into Average_2 together.
        ' Average_2 and both Variance totals start at zero because Visual Basic initialises locals
        ' that way.
        Average = 0
        For i = 1 To Val(zone_number)
            Average = Average + residential(i, 3)
            Average_2 = Average_2 + residential(i, 2)
        Next i
        ' This is a population mean and variance, dividing by the zone count and not the count
        ' minus one. For example, column-3 values 1 and 3 give mean 2 and a squared-deviation sum
        ' of 2. That gives variance 1 and Std_Dev 1.
        Average = (Average / (Val(zone_number)))
        For i = 1 To Val(zone_number)
            Variance = Variance + ((Average - residential(i, 3)) * (Average - residential(i, 3)))
        Next i
        Std_Dev = (Math.Sqrt(Variance / Val(zone_number)))

        For i = 1 To Val(zone_number)
            ' With cumulative set to True, NormDist returns the probability of a value at or below
            ' the zone's value under the fitted normal. A zone equal to the mean gets 0.5. If all
            ' zones share one value, the standard deviation is zero, Excel rejects the call, and
            ' control passes to the error handler.
            Prob(i) = oXL.WorksheetFunction.NormDist(residential(i, 3), Average, Std_Dev, True)
        Next i


        ' The column-2 statistics follow the same steps. Only the division is left until here,
        ' because the sum was already built in the first loop.
        Average_2 = (Average_2 / (Val(zone_number)))
        For i = 1 To Val(zone_number)
            Variance_2 = Variance_2 + ((Average_2 - residential(i, 2)) * (Average_2 - residential(i, 2)))
        Next i
        Std_Dev_2 = (Math.Sqrt(Variance_2 / Val(zone_number)))

        For i = 1 To Val(zone_number)
            Prob_2(i) = oXL.WorksheetFunction.NormDist(residential(i, 2), Average_2, Std_Dev_2, True)
        Next i

        For i = 1 To Val(zone_number)

            ' Raising 10 to the stored value treats columns 3 and 2 as base-10 logarithms and
            ' returns them to plain scale. The result is rounded to four decimals to match the
            ' axis label format. For example, a value of -1.5 becomes 0.0316.
            norm_data(i, 0) = Math.Round(10 ^ (residential(i, 3)), 4)
            norm_data(i, 1) = Math.Round(10 ^ (residential(i, 2)), 4)

        Next i

        ' Excel is closed here, once the probabilities are done. Setting oXL to Nothing stops the
        ' error handler from calling Quit a second time if the chart code fails later.
        oXL.Workbooks.Close()
        oXL.Quit()
        oXL = Nothing

        ' The minimum starts high and the maximum starts at zero. Every plotted value is a
        ' positive power of ten, so the first zone sets max_x and max_y. min_x and min_y stay at
        ' 100000 unless a value falls below that. With no zones, both bounds keep their seed
        ' values.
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

        ' The ranges set the tick spacing: the X axis has five intervals and the Y axis has ten.
        ' For example, X from 0.01 to 0.06 gives ticks every 0.01.
        range_x = max_x - min_x
        range_y = max_y - min_y

        With Chart1
            .BackColor = System.Drawing.Color.FromArgb(100, 192, 192, 255)
            ' A single point series in red, hidden from the legend. Each zone becomes one marker.
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series(0).IsVisibleInLegend = False
            .Series(0).Color = System.Drawing.Color.Red

            .ChartAreas(0).BackColor = System.Drawing.Color.Transparent

            ' Column 3 is plotted on X as observed and column 2 on Y as predicted. Both axes have
            ' fixed limits taken from the data bounds instead of automatic scaling.
            .ChartAreas(0).AxisX.Title = "Observed Residential Land Per Employee"
            .ChartAreas(0).AxisX.TitleFont = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)
            .ChartAreas(0).AxisX.LabelStyle.Format = "#0.0000"
            .ChartAreas(0).AxisX.Minimum = min_x
            .ChartAreas(0).AxisX.Maximum = max_x
            .ChartAreas(0).AxisX.Interval = (range_x / 5)


            .ChartAreas(0).AxisY.Title = "Predicted Residential Land Per Employee"
            .ChartAreas(0).AxisY.TitleFont = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)
            .ChartAreas(0).AxisY.LabelStyle.Format = "#0.0000"
            .ChartAreas(0).AxisY.Minimum = min_y
            .ChartAreas(0).AxisY.Maximum = max_y
            .ChartAreas(0).AxisY.Interval = (range_y / 10)

            'Set the distribution data the the chart.
            For j = 1 To Val(zone_number)
                ' Points are added in zone order, one for each row of norm_data that LoadForm has
                ' filled.
                .Series(0).Points.AddXY(norm_data(j, 0), norm_data(j, 1))
            Next j

        End With

        ' Leaving here on success keeps the normal path from running into the handler.
        Exit Sub

ERROR_HANDLER:
        If oXL IsNot Nothing Then oXL.Quit()
        MsgBox("An error has occurred. Please exit TELUM and rerun LANCON2.", , "TELUM")

    End Sub


    ''' <summary>
    ''' Applies the shared look and position, sets which buttons are shown, and allocates norm_data.
    ''' The ReDim has to come before LoadForm, which writes into the array without checking it.
    ''' </summary>
    Private Sub P6_13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
        ' The array is sized to 802 rows to match the Prob arrays in LoadForm.
        ReDim norm_data(801, 1)
        LoadForm()
    End Sub

    Private Sub P6_13_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close frees the chart and controls. The navigation handlers show the next
        ' form and then close this one.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is shown before this one closes, so the application always has a form
        ' open.
        P6_12B.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_12.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The print button is hidden while printing so it does not appear in the captured client area.
    ''' It is shown again whether or not the user confirms the dialog.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        btnPrint.Visible = False
        Dim pdi As New PrintDialog
        If pdi.ShowDialog() = DialogResult.OK Then
            ' The printer chosen in the dialog is passed to PrintForm, and only the client area is
            ' printed.
            PrintForm.PrinterSettings.PrinterName = pdi.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 20 on the left, 40 at the top, and 0 on the other
        ' sides. Landscape suits the wide report layout.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Before closing, this form's name is recorded in f_back and "P6_11" in f_exit, so that
        ' P6_E can read them.
        P6_E.Show()
        f_back = "P6_13"
        f_exit = "P6_11"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the keyword index of the compiled help file, starting at the "TELUM" entry.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' This page shows Back, Next, Print and Exit, and hides OK and Main Menu.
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
    ''' Each MouseEnter and MouseLeave pair swaps a button's image between its "on" and "off"
    ''' resources to show hover.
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
    ''' <summary>
    ''' This hover pair still works even though ButtonVisible hides this button on this page.
    ''' </summary>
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

    ''' <summary>
    ''' The same hover swap applies to the Exit button.
    ''' </summary>
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

End Class
