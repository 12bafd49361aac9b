''' <summary>
''' Builds a frequency chart of impedance values: on load it reads every line of DATA\IMPD.TXT under
''' app_path, takes the number from character 11 onward of the first total_zones squared lines, and
''' counts them into 15 equal-width bins between their minimum and maximum. The range labels and
''' counts go into the shared temp table, and create_chart then plots temp as a column chart, so
''' temp must be filled before that call. If the file is absent, the form sets found and
''' prior_screen and shows P5_31_A instead, and no chart is drawn. The remaining handlers print the
''' form, swap button images on hover, and move to other screens, closing this one.
''' </summary>
Public Class P5_32A

    ''' <summary>
    ''' Holds raw file lines from index 1 upward; index 0 is never written, and only the first
    ''' total_pairs entries are parsed.
    ''' </summary>
    Private lineoftext(4000000) As String
    ''' <summary>
    ''' Rows 1 to 15 are the bins; column 1 holds the range label and column 2 the count. Row 0 and
    ''' column 0 are unused, and create_chart reads exactly rows 1 to 15.
    ''' </summary>
    Private temp(15, 2) As Object
    Private min_x As Single
    Private min_y As Single
    Private max_x As Single
    Private max_y As Single
    ''' <summary>
    ''' Each binN_text holds the lower bound of bin N as text, and the next bin's text doubles as
    ''' its upper bound in the chart label.
    ''' </summary>
    Private bin1_text As String
    Private bin2_text As String
    Private bin3_text As String
    Private bin4_text As String
    Private bin5_text As String
    Private bin6_text As String
    Private bin7_text As String
    Private bin8_text As String
    Private bin9_text As String
    Private bin10_text As String
    Private bin11_text As String
    Private bin12_text As String
    Private bin13_text As String
    Private bin14_text As String
    Private bin15_text As String


    Private Sub P5_32A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'position form and set the background image
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs before any data work, so the buttons are set even when the impedance file is
        ' missing and the chart is skipped.
        ButtonVisible()

        ' introduce the chart
        ' find the minimum and maximum

        Dim number_of_impedance_values(4000000) As Integer
        Dim strSession As String

        ' define the variables to be used
        Dim bin1, bin2, bin3, bin4, bin5, bin6, bin7, bin8, bin9, bin10, bin11, bin12, bin13, bin14, bin15 As Integer
        Dim fileNumber As Integer
        Dim difference As Single
        Dim difference_int As Integer
        Dim bins As Integer
        Dim i As Integer
        Dim total_cost As Integer
        Dim total_pairs As Integer

        ' The ^ operator yields a Double that is rounded into the Integer, giving one impedance
        ' line per zone pair; 20 zones mean 400 values.
        total_pairs = total_zones ^ 2

        'open text file
        fileNumber = FreeFile()
        ' Dir returns an empty string when no file matches, which takes the branch that hands over
        ' to P5_31_A without reading anything.
        strSession = Dir(app_path & "\DATA\IMPD.TXT")
        If strSession = "" Then
            found = False
            prior_screen = "p5_32a"
            P5_31_A.Show()
        Else
            FileOpen(fileNumber, app_path & "\DATA\IMPD.TXT", OpenMode.Input)

            ' read the impedance lines into the array
            i = 1
            ' All lines are stored, even past total_pairs, up to the array bound of 4000000.
            Do While Not EOF(fileNumber)
                lineoftext(i) = LineInput(fileNumber)
                i = i + 1
            Loop

            FileClose(fileNumber)

            ' The search starts at 100000 for the minimum and 0 for the maximum, so values are
            ' expected to lie within that span for the first value to replace both seeds.
            min_x = 100000
            max_x = 0

            ' Only the first total_pairs lines are used; the file must hold at least that many, or
            ' the missing lines give an empty string that CInt cannot convert.
            For i = 1 To total_pairs
                ' Mid from position 11 to the line length takes everything after the first ten
                ' characters; CInt then rounds it, so "12.6" there counts as 13.
                number_of_impedance_values(i) = CInt(Mid(lineoftext(i), 11, Len(lineoftext(i))))
                min_x = Minimum(min_x, number_of_impedance_values(i))
                max_x = Maximum(max_x, number_of_impedance_values(i))
            Next

            difference = max_x - min_x
            bins = 15

            ' The width is converted from Single to Integer, so it is rounded, not truncated. For
            ' example, min 5 and max 80 give a range of 75 and a width of 5. A range of 100 gives
            ' 6.67, which becomes 7. A range of 7 or less gives a width of 0; then all values land in
            ' bin 15.
            difference_int = difference / bins

            ' The first test that matches wins. Bins 1 to 14 exclude their upper bound, so a value
            ' exactly on a boundary goes to the higher bin. Bin 15 runs from min + 14 widths up to
            ' max, so it absorbs whatever the rounded widths leave over.
            For i = 1 To total_pairs
                ' sort the values into bins
                If number_of_impedance_values(i) >= min_x And number_of_impedance_values(i) < (min_x + difference_int) Then
                    bin1 = bin1 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + difference_int) And number_of_impedance_values(i) < (min_x + (2 * difference_int))) Then
                    bin2 = bin2 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (2 * difference_int)) And number_of_impedance_values(i) < min_x + (3 * difference_int)) Then
                    bin3 = bin3 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (3 * difference_int)) And number_of_impedance_values(i) < min_x + (4 * difference_int)) Then
                    bin4 = bin4 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (4 * difference_int)) And number_of_impedance_values(i) < min_x + (5 * difference_int)) Then
                    bin5 = bin5 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (5 * difference_int)) And number_of_impedance_values(i) < min_x + (6 * difference_int)) Then
                    bin6 = bin6 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (6 * difference_int)) And number_of_impedance_values(i) < min_x + (7 * difference_int)) Then
                    bin7 = bin7 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (7 * difference_int)) And number_of_impedance_values(i) < min_x + (8 * difference_int)) Then
                    bin8 = bin8 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (8 * difference_int)) And number_of_impedance_values(i) < min_x + (9 * difference_int)) Then
                    bin9 = bin9 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (9 * difference_int)) And number_of_impedance_values(i) < min_x + (10 * difference_int)) Then
                    bin10 = bin10 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (10 * difference_int)) And number_of_impedance_values(i) < min_x + (11 * difference_int)) Then
                    bin11 = bin11 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (11 * difference_int)) And number_of_impedance_values(i) < min_x + (12 * difference_int)) Then
                    bin12 = bin12 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (12 * difference_int)) And number_of_impedance_values(i) < min_x + (13 * difference_int)) Then
                    bin13 = bin13 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (13 * difference_int)) And number_of_impedance_values(i) < min_x + (14 * difference_int)) Then
                    bin14 = bin14 + 1
                ElseIf (number_of_impedance_values(i) >= (min_x + (14 * difference_int)) And number_of_impedance_values(i) <= max_x) Then
                    bin15 = bin15 + 1
                End If

            Next

            ' set the bin labels
            bin1_text = min_x
            ' Each label is min_x plus a whole number of widths; with min 5 and width 5, bin 2
            ' reads "10" and bin 15 reads "75".
            bin2_text = min_x + difference_int
            bin3_text = min_x + (2 * difference_int)
            bin4_text = min_x + (3 * difference_int)
            bin5_text = min_x + (4 * difference_int)
            bin6_text = min_x + (5 * difference_int)
            bin7_text = min_x + (6 * difference_int)
            bin8_text = min_x + (7 * difference_int)
            bin9_text = min_x + (8 * difference_int)
            bin10_text = min_x + (9 * difference_int)
            bin11_text = min_x + (10 * difference_int)
            bin12_text = min_x + (11 * difference_int)
            bin13_text = min_x + (12 * difference_int)
            bin14_text = min_x + (13 * difference_int)
            bin15_text = min_x + (14 * difference_int)

            total_cost = bin1 + bin2 + bin3 + bin4 + bin5 + bin6 + bin7 + bin8 + bin9 + bin10 + bin11 + bin12 + bin13 + bin14 + bin15

            ' Labels take the form "lower- upper", for example "5- 10"; the last row ends at max_x
            ' instead of a computed bound, matching bin 15's inclusive upper test.
            temp(1, 1) = bin1_text & "- " & bin2_text
            temp(2, 1) = bin2_text & "- " & bin3_text
            temp(3, 1) = bin3_text & "- " & bin4_text
            temp(4, 1) = bin4_text & "- " & bin5_text
            temp(5, 1) = bin5_text & "- " & bin6_text
            temp(6, 1) = bin6_text & "- " & bin7_text
            temp(7, 1) = bin7_text & "- " & bin8_text
            temp(8, 1) = bin8_text & "- " & bin9_text
            temp(9, 1) = bin9_text & "- " & bin10_text
            temp(10, 1) = bin10_text & "- " & bin11_text
            temp(11, 1) = bin11_text & "- " & bin12_text
            temp(12, 1) = bin12_text & "- " & bin13_text
            temp(13, 1) = bin13_text & "- " & bin14_text
            temp(14, 1) = bin14_text & "- " & bin15_text
            temp(15, 1) = bin15_text & "- " & max_x


            ' Counts are stored as Object so the chart receives them together with their labels
            ' from the same table.
            temp(1, 2) = bin1
            temp(2, 2) = bin2
            temp(3, 2) = bin3
            temp(4, 2) = bin4
            temp(5, 2) = bin5
            temp(6, 2) = bin6
            temp(7, 2) = bin7
            temp(8, 2) = bin8
            temp(9, 2) = bin9
            temp(10, 2) = bin10
            temp(11, 2) = bin11
            temp(12, 2) = bin12
            temp(13, 2) = bin13
            temp(14, 2) = bin14
            temp(15, 2) = bin15

            ' Plotting happens only here, after both columns of temp are filled.
            create_chart()
        End If


    End Sub

    ''' <summary>
    ''' Disposing on close frees the form and its chart once navigation moves on.
    ''' </summary>
    Private Sub P5_32A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the smaller argument, and on a tie returns a.
    ''' </summary>
    Private Function Minimum(ByVal a As Single, ByVal b As Single) As Single

        Dim min_data As Single
        min_data = a
        If b < min_data Then

            min_data = b
        End If
        Minimum = min_data

    End Function
    ''' <summary>
    ''' Returns the larger argument, and on a tie returns a; only the last assignment to Maximum
    ''' decides the result.
    ''' </summary>
    Private Function Maximum(ByVal a As Single, ByVal b As Single) As Single

        Dim max_data As Single
        Maximum = a
        max_data = a
        If b > max_data Then

            max_data = b
        End If
        Maximum = max_data

    End Function

    ''' <summary>
    ''' Styles the chart and then appends the 15 points; points are added to whatever the series
    ''' already holds, so a second call would add another 15 columns.
    ''' </summary>
    Private Sub create_chart()

        'set the chart properties
        With Chart1
            .Palette = DataVisualization.Charting.ChartColorPalette.Bright
            .BackColor = Color.FromArgb(100, 192, 192, 255)
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column

            .Series(0).IsVisibleInLegend = False
            .ChartAreas(0).BackColor = Color.Transparent

            .ChartAreas(0).AxisX.Title = "Impedance Values"
            .ChartAreas(0).AxisX.TitleFont = New Font("Arial", 12, FontStyle.Bold)
            .ChartAreas(0).AxisX.LabelStyle.Angle = -45
            ' An interval of 1 shows every column's label; the -45 degree angle keeps the long
            ' range labels from overlapping.
            .ChartAreas(0).AxisX.Interval = 1

            .ChartAreas(0).AxisY.Title = "Frequency of Values"
            .ChartAreas(0).AxisY.TitleFont = New Font("Arial", 12, FontStyle.Bold)
        End With


        ' populate the chart
        Dim i As Integer

        For i = 1 To 15

            With Chart1
                ' The X value is the range string, so each column is labeled with its bin's range
                ' text and the Y value is that bin's count.
                Chart1.Series(0).Points.AddXY(temp(i, 1), temp(i, 2))
            End With
        Next

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Opening the next screen before closing this one keeps a form on screen; Close also triggers
    ''' the FormClosed handler, which disposes this form.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_31.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_8.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The print button is hidden so it does not appear in the printed image, and it is shown again
    ''' whether the dialog was accepted or cancelled.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        btnPrint.Visible = False
        Dim DialogVar As New PrintDialog
        Dim retVal As DialogResult
        retVal = DialogVar.ShowDialog
        If retVal = Windows.Forms.DialogResult.OK Then
            ' The chosen printer name is copied over because PrintForm keeps its own printer
            ' settings, apart from those of the dialog.
            PrintForm.PrinterSettings.PrinterName = DialogVar.PrinterSettings.PrinterName
            ' Only the client area of the form is printed.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True

    End Sub

    ''' <summary>
    ''' Runs for each printed page; margins are in hundredths of an inch, giving 0.2 inch on the
    ''' left and 0.4 inch at the top, on a landscape page.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' The two shared values are set before this form closes, so P5_E can read them while it is
    ''' shown.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        P5_E.Show()
        f_back = "p5_32a"
        f_exit = "p5_32"
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        'open About screen
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' Opens the compiled help file at its keyword index, with the keyword given as the last
        ' argument.
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", System.Windows.Forms.HelpNavigator.KeywordIndex, "TELUM")

    End Sub

    ''' <summary>
    ''' Hides OK and Return Main and shows the rest, so the visible ways out of this screen are
    ''' Back, Next, Print and Exit.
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
    ''' Each button has an on and off image in the resources, swapped on mouse enter and leave to
    ''' give a hover effect; the handlers below follow the same pattern.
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
