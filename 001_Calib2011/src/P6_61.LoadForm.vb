' Fills a report grid of text boxes with average elasticity values read from up to eight
' per-category summary recordsets, and gives the form's buttons hover images. LoadForm treats
' txtReport as ten rows of eight cells. Cells 0–7 hold the category names. Each later row holds
' one named field, and the column within that row is chosen by category number. Category names
' come from the 1-based household_Category array and the number of filled columns from
' hh_cat_count, both defined outside this file. Each MouseEnter/MouseLeave pair swaps a button's
' BackgroundImage between an "on" and an "off" resource, so the button looks highlighted only
' while the pointer is over it.
Partial Public Class P6_61
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the grid in three passes. It caps every cell's length, writes the category names into
    ''' the header row and into the lblHH labels, then pulls one summary record per category and
    ''' spreads its fields down that category's column. Only cells a pass writes are made visible
    ''' here; with hh_cat_count = 3, columns 0–2 are shown and nothing in columns 3–7 is touched.
    ''' With hh_cat_count = 0 every loop is skipped and only the length cap is applied.
    ''' </summary>
    Private Sub LoadForm()
        Dim x As Integer
        Dim rcord As Integer
        Dim hh As Integer

        ' The 80 cells are ten rows of eight: the header row, the lambda_avg_elas row, and one row
        ' each for hh1_avg_elas through hh8_avg_elas. MaxLength limits what a user can type into a
        ' text box; it does not cut text assigned from code, so longer field values set below
        ' still appear in full.
        For x = 0 To 79
            txtReport(x).MaxLength = 10
        Next

        ' household_Category is read from index 1 while the cells start at 0, hence x - 1.
        ' Category 1 lands in cell 0 and category 8 in cell 7, the last cell of the header row.
        For x = 1 To hh_cat_count
            txtReport(x - 1).Text = household_Category(x)
            txtReport(x - 1).Visible = True
        Next

        ' The same names go to the lblHH labels with the same 1-to-0 index shift, so label n and
        ' header cell n always show the same category.
        For x = 1 To hh_cat_count
            lblHH(x - 1).Text = household_Category(x)
            lblHH(x - 1).Visible = True
        Next

        ' Each pass fills one column, column hh - 1. A cell index is 8 × row + (hh − 1), where row
        ' 1 holds lambda_avg_elas and row k + 1 holds hhk_avg_elas. For example, hh = 3 and
        ' hh5_avg_elas give 8 × 6 + 2 = 50, the cell used in Case 3. Values of hh above 8 match no
        ' Case, so no column is filled for them.
        For hh = 1 To hh_cat_count
            Select Case hh
                Case 1
                    ' Moving to the last record before reading RecordCount lets a recordset of
                    ' this kind count every row, rather than only those visited so far. MoveFirst
                    ' beforehand starts the walk from the top.
                    hstatsumm1.MoveFirst()
                    hstatsumm1.MoveLast(0)
                    rcord = hstatsumm1.RecordCount

                    ' FindFirst makes the first row whose ID is 1 the current record, and every
                    ' Fields read below in this case comes from that single row. The earlier moves
                    ' leave the cursor at the end, so this search is what puts it on the row to
                    ' display.
                    hstatsumm1.FindFirst("ID = 1")
                    ' Each field's Value is assigned straight to Text and converted to a string
                    ' implicitly. The lambda cell for category 1 is cell 8, the first cell of row
                    ' 1.
                    txtReport(8).Text = hstatsumm1.Fields("lambda_avg_elas").Value
                    txtReport(8).Visible = True
                    ' Rows 2 to 5 (cells 16, 24, 32, 40 for this column) take hh1 through hh4 for
                    ' every category pass, whatever hh_cat_count is.
                    txtReport(16).Text = hstatsumm1.Fields("hh1_avg_elas").Value
                    txtReport(16).Visible = True
                    txtReport(24).Text = hstatsumm1.Fields("hh2_avg_elas").Value
                    txtReport(24).Visible = True
                    txtReport(32).Text = hstatsumm1.Fields("hh3_avg_elas").Value
                    txtReport(32).Visible = True
                    txtReport(40).Text = hstatsumm1.Fields("hh4_avg_elas").Value
                    txtReport(40).Visible = True

                    ' The rows for hh5 to hh8 are written only when that many categories exist.
                    ' With four categories, cells 48–79 stay untouched in every column.
                    If hh_cat_count >= 5 Then
                        txtReport(48).Text = hstatsumm1.Fields("hh5_avg_elas").Value
                        txtReport(48).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(56).Text = hstatsumm1.Fields("hh6_avg_elas").Value
                        txtReport(56).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(64).Text = hstatsumm1.Fields("hh7_avg_elas").Value
                        txtReport(64).Visible = True
                    End If
                    If hh_cat_count >= 8 Then
                        txtReport(72).Text = hstatsumm1.Fields("hh8_avg_elas").Value
                        txtReport(72).Visible = True
                    End If

                ' Same steps as Case 1 against hstatsumm2, writing column 1: cells 9, 17, 25, 33,
                ' 41 and, when the category count allows, 49, 57, 65 and 73.
                Case 2
                    hstatsumm2.MoveFirst()
                    hstatsumm2.MoveLast(0)
                    rcord = hstatsumm2.RecordCount

                    hstatsumm2.FindFirst("ID = 1")
                    txtReport(9).Text = hstatsumm2.Fields("lambda_avg_elas").Value
                    txtReport(9).Visible = True
                    txtReport(17).Text = hstatsumm2.Fields("hh1_avg_elas").Value
                    txtReport(17).Visible = True
                    txtReport(25).Text = hstatsumm2.Fields("hh2_avg_elas").Value
                    txtReport(25).Visible = True
                    txtReport(33).Text = hstatsumm2.Fields("hh3_avg_elas").Value
                    txtReport(33).Visible = True
                    txtReport(41).Text = hstatsumm2.Fields("hh4_avg_elas").Value
                    txtReport(41).Visible = True

                    ' Same guards as Case 1. Each extra row appears only once hh_cat_count reaches
                    ' that row's category number.
                    If hh_cat_count >= 5 Then
                        txtReport(49).Text = hstatsumm2.Fields("hh5_avg_elas").Value
                        txtReport(49).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(57).Text = hstatsumm2.Fields("hh6_avg_elas").Value
                        txtReport(57).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(65).Text = hstatsumm2.Fields("hh7_avg_elas").Value
                        txtReport(65).Visible = True
                    End If
                    If hh_cat_count >= 8 Then
                        txtReport(73).Text = hstatsumm2.Fields("hh8_avg_elas").Value
                        txtReport(73).Visible = True
                    End If

                ' Same steps against hstatsumm3 for column 2, from cell 10 down to cell 74 in
                ' steps of eight.
                Case 3
                    hstatsumm3.MoveFirst()
                    hstatsumm3.MoveLast(0)
                    rcord = hstatsumm3.RecordCount

                    hstatsumm3.FindFirst("ID = 1")
                    txtReport(10).Text = hstatsumm3.Fields("lambda_avg_elas").Value
                    txtReport(10).Visible = True
                    txtReport(18).Text = hstatsumm3.Fields("hh1_avg_elas").Value
                    txtReport(18).Visible = True
                    txtReport(26).Text = hstatsumm3.Fields("hh2_avg_elas").Value
                    txtReport(26).Visible = True
                    txtReport(34).Text = hstatsumm3.Fields("hh3_avg_elas").Value
                    txtReport(34).Visible = True
                    txtReport(42).Text = hstatsumm3.Fields("hh4_avg_elas").Value
                    txtReport(42).Visible = True

                    If hh_cat_count >= 5 Then
                        txtReport(50).Text = hstatsumm3.Fields("hh5_avg_elas").Value
                        txtReport(50).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(58).Text = hstatsumm3.Fields("hh6_avg_elas").Value
                        txtReport(58).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(66).Text = hstatsumm3.Fields("hh7_avg_elas").Value
                        txtReport(66).Visible = True
                    End If
                    If hh_cat_count >= 8 Then
                        txtReport(74).Text = hstatsumm3.Fields("hh8_avg_elas").Value
                        txtReport(74).Visible = True
                    End If

                ' Same steps against hstatsumm4 for column 3, from cell 11 down to cell 75. This
                ' is the last case that can run when hh_cat_count is exactly 4.
                Case 4
                    hstatsumm4.MoveFirst()
                    hstatsumm4.MoveLast(0)
                    rcord = hstatsumm4.RecordCount

                    hstatsumm4.FindFirst("ID = 1")
                    txtReport(11).Text = hstatsumm4.Fields("lambda_avg_elas").Value
                    txtReport(11).Visible = True
                    txtReport(19).Text = hstatsumm4.Fields("hh1_avg_elas").Value
                    txtReport(19).Visible = True
                    txtReport(27).Text = hstatsumm4.Fields("hh2_avg_elas").Value
                    txtReport(27).Visible = True
                    txtReport(35).Text = hstatsumm4.Fields("hh3_avg_elas").Value
                    txtReport(35).Visible = True
                    txtReport(43).Text = hstatsumm4.Fields("hh4_avg_elas").Value
                    txtReport(43).Visible = True

                    If hh_cat_count >= 5 Then
                        txtReport(51).Text = hstatsumm4.Fields("hh5_avg_elas").Value
                        txtReport(51).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(59).Text = hstatsumm4.Fields("hh6_avg_elas").Value
                        txtReport(59).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(67).Text = hstatsumm4.Fields("hh7_avg_elas").Value
                        txtReport(67).Visible = True
                    End If
                    If hh_cat_count >= 8 Then
                        txtReport(75).Text = hstatsumm4.Fields("hh8_avg_elas").Value
                        txtReport(75).Visible = True
                    End If

                ' Same steps against hstatsumm5 for column 4, cells 12 to 76. This case runs only
                ' when hh_cat_count is at least 5, so its hh5 check below always passes.
                Case 5
                    hstatsumm5.MoveFirst()
                    hstatsumm5.MoveLast(0)
                    rcord = hstatsumm5.RecordCount

                    hstatsumm5.FindFirst("ID = 1")
                    txtReport(12).Text = hstatsumm5.Fields("lambda_avg_elas").Value
                    txtReport(12).Visible = True
                    txtReport(20).Text = hstatsumm5.Fields("hh1_avg_elas").Value
                    txtReport(20).Visible = True
                    txtReport(28).Text = hstatsumm5.Fields("hh2_avg_elas").Value
                    txtReport(28).Visible = True
                    txtReport(36).Text = hstatsumm5.Fields("hh3_avg_elas").Value
                    txtReport(36).Visible = True
                    txtReport(44).Text = hstatsumm5.Fields("hh4_avg_elas").Value
                    txtReport(44).Visible = True

                    ' The hh5 row cell for column 4 is 8 × 6 + 4 = 52.
                    If hh_cat_count >= 5 Then
                        txtReport(52).Text = hstatsumm5.Fields("hh5_avg_elas").Value
                        txtReport(52).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(60).Text = hstatsumm5.Fields("hh6_avg_elas").Value
                        txtReport(60).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(68).Text = hstatsumm5.Fields("hh7_avg_elas").Value
                        txtReport(68).Visible = True
                    End If
                    If hh_cat_count >= 8 Then
                        txtReport(76).Text = hstatsumm5.Fields("hh8_avg_elas").Value
                        txtReport(76).Visible = True
                    End If

                ' Same steps against hstatsumm6 for column 5, cells 13 to 77. Reaching this case
                ' implies at least six categories, so the hh5 and hh6 checks always pass here.
                Case 6
                    hstatsumm6.MoveFirst()
                    hstatsumm6.MoveLast(0)
                    rcord = hstatsumm6.RecordCount

                    hstatsumm6.FindFirst("ID = 1")
                    txtReport(13).Text = hstatsumm6.Fields("lambda_avg_elas").Value
                    txtReport(13).Visible = True
                    txtReport(21).Text = hstatsumm6.Fields("hh1_avg_elas").Value
                    txtReport(21).Visible = True
                    txtReport(29).Text = hstatsumm6.Fields("hh2_avg_elas").Value
                    txtReport(29).Visible = True
                    txtReport(37).Text = hstatsumm6.Fields("hh3_avg_elas").Value
                    txtReport(37).Visible = True
                    txtReport(45).Text = hstatsumm6.Fields("hh4_avg_elas").Value
                    txtReport(45).Visible = True

                    If hh_cat_count >= 5 Then
                        txtReport(53).Text = hstatsumm6.Fields("hh5_avg_elas").Value
                        txtReport(53).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(61).Text = hstatsumm6.Fields("hh6_avg_elas").Value
                        txtReport(61).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(69).Text = hstatsumm6.Fields("hh7_avg_elas").Value
                        txtReport(69).Visible = True
                    End If
                    If hh_cat_count >= 8 Then
                        txtReport(77).Text = hstatsumm6.Fields("hh8_avg_elas").Value
                        txtReport(77).Visible = True
                    End If

                ' Same steps against hstatsumm7 for column 6, cells 14 to 78. Only the hh8 check
                ' can still fail here.
                Case 7
                    hstatsumm7.MoveFirst()
                    hstatsumm7.MoveLast(0)
                    rcord = hstatsumm7.RecordCount

                    hstatsumm7.FindFirst("ID = 1")
                    txtReport(14).Text = hstatsumm7.Fields("lambda_avg_elas").Value
                    txtReport(14).Visible = True
                    txtReport(22).Text = hstatsumm7.Fields("hh1_avg_elas").Value
                    txtReport(22).Visible = True
                    txtReport(30).Text = hstatsumm7.Fields("hh2_avg_elas").Value
                    txtReport(30).Visible = True
                    txtReport(38).Text = hstatsumm7.Fields("hh3_avg_elas").Value
                    txtReport(38).Visible = True
                    txtReport(46).Text = hstatsumm7.Fields("hh4_avg_elas").Value
                    txtReport(46).Visible = True

                    If hh_cat_count >= 5 Then
                        txtReport(54).Text = hstatsumm7.Fields("hh5_avg_elas").Value
                        txtReport(54).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(62).Text = hstatsumm7.Fields("hh6_avg_elas").Value
                        txtReport(62).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(70).Text = hstatsumm7.Fields("hh7_avg_elas").Value
                        txtReport(70).Visible = True
                    End If
                    If hh_cat_count >= 8 Then
                        txtReport(78).Text = hstatsumm7.Fields("hh8_avg_elas").Value
                        txtReport(78).Visible = True
                    End If

                ' Same steps against hstatsumm8 for the last column, cells 15 to 79. Reaching this
                ' case means hh_cat_count is 8, so every guarded row is written and the grid's
                ' final cell is filled.
                Case 8
                    hstatsumm8.MoveFirst()
                    hstatsumm8.MoveLast(0)
                    rcord = hstatsumm8.RecordCount

                    hstatsumm8.FindFirst("ID = 1")
                    txtReport(15).Text = hstatsumm8.Fields("lambda_avg_elas").Value
                    txtReport(15).Visible = True
                    txtReport(23).Text = hstatsumm8.Fields("hh1_avg_elas").Value
                    txtReport(23).Visible = True
                    txtReport(31).Text = hstatsumm8.Fields("hh2_avg_elas").Value
                    txtReport(31).Visible = True
                    txtReport(39).Text = hstatsumm8.Fields("hh3_avg_elas").Value
                    txtReport(39).Visible = True
                    txtReport(47).Text = hstatsumm8.Fields("hh4_avg_elas").Value
                    txtReport(47).Visible = True

                    If hh_cat_count >= 5 Then
                        txtReport(55).Text = hstatsumm8.Fields("hh5_avg_elas").Value
                        txtReport(55).Visible = True
                    End If
                    If hh_cat_count >= 6 Then
                        txtReport(63).Text = hstatsumm8.Fields("hh6_avg_elas").Value
                        txtReport(63).Visible = True
                    End If
                    If hh_cat_count >= 7 Then
                        txtReport(71).Text = hstatsumm8.Fields("hh7_avg_elas").Value
                        txtReport(71).Visible = True
                    End If
                    ' Cell 79 is the highest index capped by the first loop; 8 × 9 + 7 = 79.
                    If hh_cat_count >= 8 Then
                        txtReport(79).Text = hstatsumm8.Fields("hh8_avg_elas").Value
                        txtReport(79).Visible = True
                    End If

            End Select

        Next
    End Sub
    ''' <summary>
    ''' Shows the highlighted OK image while the pointer is over the button. The matching MouseLeave
    ''' handler puts the plain image back.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter

        Me.btnOK.BackgroundImage = My.Resources.ok_on

    End Sub
    ''' <summary>
    ''' Restores the plain OK image. Without this handler the button would keep its highlighted look
    ''' after the pointer leaves.
    ''' </summary>
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave

        Me.btnOK.BackgroundImage = My.Resources.ok_off

    End Sub
    ''' <summary>
    ''' Same hover swap for the Next button, using the next_on image.
    ''' </summary>
    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter

        Me.btnNext.BackgroundImage = My.Resources.next_on

    End Sub
    ''' <summary>
    ''' Returns the Next button to its next_off image when the pointer leaves.
    ''' </summary>
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave

        Me.btnNext.BackgroundImage = My.Resources.next_off

    End Sub
    ''' <summary>
    ''' Same hover swap for the Back button.
    ''' </summary>
    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter

        Me.btnBack.BackgroundImage = My.Resources.back_on

    End Sub
    ''' <summary>
    ''' Puts back the Back button's resting image.
    ''' </summary>
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave

        Me.btnBack.BackgroundImage = My.Resources.back_off

    End Sub
    ''' <summary>
    ''' Highlights the button that returns to the main menu while the pointer is over it.
    ''' </summary>
    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter

        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on

    End Sub
    ''' <summary>
    ''' Restores that button's main_menu_off image.
    ''' </summary>
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave

        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off

    End Sub
    ''' <summary>
    ''' Same hover swap for the Print button, using the print_screen images.
    ''' </summary>
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter

        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on

    End Sub
    ''' <summary>
    ''' Restores the Print button's resting image.
    ''' </summary>
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave

        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off

    End Sub
    ''' <summary>
    ''' Highlights the Exit button on hover.
    ''' </summary>
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter

        Me.btnExit.BackgroundImage = My.Resources.exit_on

    End Sub
    ''' <summary>
    ''' Restores the Exit button's resting image, closing out the last of the hover pairs.
    ''' </summary>
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave

        Me.btnExit.BackgroundImage = My.Resources.exit_off

    End Sub
End Class
