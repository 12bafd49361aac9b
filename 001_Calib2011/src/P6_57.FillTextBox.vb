' Lays out estimation results for up to eight household categories in a grid of 152 text boxes,
' eight columns wide and nineteen rows deep, where box index = 8 × row + column. Category names
' head row 0 and also fill the lblHH labels; each later pair of rows holds one parameter, first
' the value from a _par_value field and below it the matching _t_val field wrapped in parentheses.
' Column c is read from the recordset hstatsumm(c+1), which is first positioned on its record with
' ID 1. Categories are handled in ascending order: handling category k fills its own column and
' then adds the hhk row pair across all earlier columns, so those earlier recordsets must still
' sit where their own step left them. After each step, bracketed t-values whose magnitude is below
' 2 are recoloured.
Partial Public Class P6_57
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows run lambda (rows 1 and 2), then hhj in rows 2j+1 and 2j+2, so the eighth category's
    ''' pair lands in rows 17 and 18 and the largest index is 8 × 18 + 7 = 151. Example: the hh3
    ''' t-value of category 2 sits in row 8, column 1, index 8 × 8 + 1 = 65. With hh_cat_count at 0
    ''' only the MaxLength loop does anything, because every other loop runs from 1 to 0.
    ''' </summary>
    Private Sub FillTextBox()
        Dim Ik, II As Integer
        Dim Ind As Integer = 0

        ' 0 to 151 covers every box of the 19 × 8 grid. MaxLength caps only what a user types; the
        ' values assigned to Text below are not cut to ten characters.
        For Ik = 0 To 151
            txtReport(Ik).MaxLength = 10
        Next

        ' household_Category is read from index 1 while the boxes start at 0, so category Ik's
        ' name goes to box Ik − 1, keeping all names in row 0.
        For Ik = 1 To hh_cat_count
            txtReport(Ik - 1).Text = household_Category(Ik)
            txtReport(Ik - 1).Visible = True
        Next

        ' The labels take the same names at the same zero-based positions.
        For Ik = 1 To hh_cat_count
            lblHH(Ik - 1).Text = household_Category(Ik)
            lblHH(Ik - 1).Visible = True
        Next

        ' Scratch values shared by the colouring loops of every case; each loop sets them again
        ' for the box it is testing before reading them.
        Dim Vals As Double
        Dim Vals_Str As String
        Dim Vals_Str_Len As Integer
        Dim hhrecordcount As Integer

        ' Ik must rise from 1, because case k reads hstatsumm1 to hstatsumm(k−1) at whatever
        ' record they point to, and only their own earlier case moved them to ID 1. Only values 1
        ' to 8 have a case and there is no Case Else, so any other Ik fills no cells.
        For Ik = 1 To hh_cat_count
            Select Case Ik
                ' Case 1 owns column 0 and only needs rows 1 to 4, since there are no earlier
                ' columns to extend.
                Case 1
                    ' Moving to the last record before reading RecordCount makes the count cover
                    ' the whole recordset; FindFirst then sets the cursor on the record with ID 1,
                    ' which every field read of this recordset, here and in later cases, takes its
                    ' value from.
                    hstatsumm1.MoveFirst()
                    hstatsumm1.MoveLast(0)
                    hhrecordcount = hstatsumm1.RecordCount
                    hstatsumm1.FindFirst("ID = 1")

                    ' Indices 8, 16, 24 and 32 are rows 1 to 4 of column 0. These assignments do
                    ' not show the boxes; the loop below does.
                    txtReport(8 * 1).Text = hstatsumm1.Fields("lambda_par_value").Value
                    txtReport(8 * 2).Text = "(" & hstatsumm1.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 3).Text = hstatsumm1.Fields("hh1_par_value").Value
                    txtReport(8 * 4).Text = "(" & hstatsumm1.Fields("hh1_t_val").Value & ")"
                    ' II is the row number here, so 8 × II steps down column 0; only rows 2 and 4
                    ' hold bracketed t-values and are tested, while all four rows are made
                    ' visible.
                    For II = 1 To 4
                        If II = 2 Or II = 4 Then
                            Vals_Str_Len = Len(txtReport(8 * II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(8 * II).Text, 1)
                            ' Mid from the second character with length Len − 1 drops the opening
                            ' bracket but keeps the closing one, and Val stops at the first
                            ' character it cannot read, so ")" is ignored. Example: "(-1.53)"
                            ' gives "-1.53)", Val returns −1.53, and |−1.53| < 2 so the box turns
                            ' red; "(2.40)" gives 2.4 and keeps its colour. An empty field yields
                            ' "()", Val(")") returns 0, and that box is coloured too.
                            If (Microsoft.VisualBasic.Left(txtReport(8 * II).Text, 1) = "(") Then
                                ' For "(1.2)" Len is 5, so Mid takes 4 characters from position 2:
                                ' "1.2)".
                                Vals = Val(Mid(txtReport(8 * II).Text, 2, Vals_Str_Len - 1))
                                ' OLE colour 255 has only its red byte set, so FromOle returns
                                ' red.
                                If Math.Abs(Vals) < 2 Then txtReport(8 * II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * II).Visible = True
                    Next
                ' Case 2 and every case after it follow one pattern: category k fills column k − 1
                ' with lambda and hh1 to hhk from its own recordset, then writes the new hhk pair
                ' in rows 2k − 1 and 2k for columns 0 to k − 2 from the earlier recordsets.
                Case 2
                    hstatsumm2.MoveFirst()
                    hstatsumm2.MoveLast(0)
                    hhrecordcount = hstatsumm2.RecordCount
                    hstatsumm2.FindFirst("ID = 1")

                    ' The + 1 offset places every value in column 1; rows 1 to 4 hold lambda and
                    ' hh1 for category 2.
                    txtReport(8 * 1 + 1).Text = hstatsumm2.Fields("lambda_par_value").Value
                    txtReport(8 * 1 + 1).Visible = True
                    txtReport(8 * 2 + 1).Text = "(" & hstatsumm2.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 2 + 1).Visible = True
                    txtReport(8 * 3 + 1).Text = hstatsumm2.Fields("hh1_par_value").Value
                    txtReport(8 * 3 + 1).Visible = True
                    txtReport(8 * 4 + 1).Text = "(" & hstatsumm2.Fields("hh1_t_val").Value & ")"
                    txtReport(8 * 4 + 1).Visible = True

                    ' Row pair 5 and 6 is new in this case: column 0 is read from hstatsumm1,
                    ' which still rests on the ID 1 record found in case 1, and column 1 from
                    ' hstatsumm2.
                    txtReport(8 * 5).Text = hstatsumm1.Fields("hh2_par_value").Value
                    txtReport(8 * 5).Visible = True
                    txtReport(8 * 6).Text = "(" & hstatsumm1.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6).Visible = True

                    txtReport(8 * 5 + 1).Text = hstatsumm2.Fields("hh2_par_value").Value
                    txtReport(8 * 5 + 1).Visible = True
                    txtReport(8 * 6 + 1).Text = "(" & hstatsumm2.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6 + 1).Visible = True

                    ' II is a full index here. The span 9 to 49 runs from row 1 to row 6 of column
                    ' 1, and the If keeps only the t-value boxes written in this case: 17 and 33
                    ' in column 1, plus 48 and 49 in row 6. The column-0 t-values of rows 2 and 4
                    ' were checked in case 1, so each bracketed box is tested in the case that
                    ' wrote it.
                    For II = 9 To 49
                        If II = 8 * 2 + 1 Or II = 8 * 4 + 1 Or II = 8 * 6 Or II = 8 * 6 + 1 Then
                            ' Same bracket parsing and below-2 test as in case 1.
                            Vals_Str_Len = Len(txtReport(II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(II).Text, 1)
                            If (Microsoft.VisualBasic.Left(txtReport(II).Text, 1) = "(") Then
                                Vals = Val(Mid(txtReport(II).Text, 2, Vals_Str_Len - 1))
                                If Math.Abs(Vals) < 2 Then txtReport(II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                    Next

                Case 3
                    ' Each case positions only its own recordset; hstatsumm3 is set to ID 1 here
                    ' and is read again by cases 4 to 8.
                    hstatsumm3.MoveFirst()
                    hstatsumm3.MoveLast(0)
                    hhrecordcount = hstatsumm3.RecordCount
                    hstatsumm3.FindFirst("ID = 1")

                    ' The + 2 offset puts lambda, hh1 and hh2 from hstatsumm3 into rows 1 to 6 of
                    ' column 2.
                    txtReport(8 * 1 + 2).Text = hstatsumm3.Fields("lambda_par_value").Value
                    txtReport(8 * 1 + 2).Visible = True
                    txtReport(8 * 2 + 2).Text = "(" & hstatsumm3.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 2 + 2).Visible = True
                    txtReport(8 * 3 + 2).Text = hstatsumm3.Fields("hh1_par_value").Value
                    txtReport(8 * 3 + 2).Visible = True
                    txtReport(8 * 4 + 2).Text = "(" & hstatsumm3.Fields("hh1_t_val").Value & ")"
                    txtReport(8 * 4 + 2).Visible = True

                    txtReport(8 * 5 + 2).Text = hstatsumm3.Fields("hh2_par_value").Value
                    txtReport(8 * 5 + 2).Visible = True
                    txtReport(8 * 6 + 2).Text = "(" & hstatsumm3.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6 + 2).Visible = True

                    ' hh3 opens the new row pair 7 and 8; column 2 takes it from hstatsumm3 and,
                    ' just below, columns 0 and 1 take it from hstatsumm1 and hstatsumm2.
                    txtReport(8 * 7 + 2).Text = hstatsumm3.Fields("hh3_par_value").Value
                    txtReport(8 * 7 + 2).Visible = True
                    txtReport(8 * 8 + 2).Text = "(" & hstatsumm3.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8 + 2).Visible = True

                    txtReport(8 * 7).Text = hstatsumm1.Fields("hh3_par_value").Value
                    txtReport(8 * 7).Visible = True
                    txtReport(8 * 8).Text = "(" & hstatsumm1.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8).Visible = True

                    txtReport(8 * 7 + 1).Text = hstatsumm2.Fields("hh3_par_value").Value
                    txtReport(8 * 7 + 1).Visible = True
                    txtReport(8 * 8 + 1).Text = "(" & hstatsumm2.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8 + 1).Visible = True

                    ' Span 10 to 66 ends at row 8 of column 2. The picked boxes are 18, 34, 50 and
                    ' 66 down column 2, and 64 and 65 along row 8.
                    For II = 10 To 66
                        If II = 8 * 2 + 2 Or II = 8 * 4 + 2 Or II = 8 * 6 + 2 Or II = 8 * 8 + 2 Or II = 8 * 8 Or II = 8 * 8 + 1 Or II = 8 * 8 + 2 Then
                            Vals_Str_Len = Len(txtReport(II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(II).Text, 1)
                            If (Microsoft.VisualBasic.Left(txtReport(II).Text, 1) = "(") Then
                                Vals = Val(Mid(txtReport(II).Text, 2, Vals_Str_Len - 1))
                                If Math.Abs(Vals) < 2 Then txtReport(II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                    Next

                Case 4
                    hstatsumm4.MoveFirst()
                    hstatsumm4.MoveLast(0)
                    hhrecordcount = hstatsumm4.RecordCount
                    hstatsumm4.FindFirst("ID = 1")

                    ' The + 3 offset fills rows 1 to 8 of column 3, all from hstatsumm4.
                    txtReport(8 * 1 + 3).Text = hstatsumm4.Fields("lambda_par_value").Value
                    txtReport(8 * 1 + 3).Visible = True
                    txtReport(8 * 2 + 3).Text = "(" & hstatsumm4.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 2 + 3).Visible = True
                    txtReport(8 * 3 + 3).Text = hstatsumm4.Fields("hh1_par_value").Value
                    txtReport(8 * 3 + 3).Visible = True
                    txtReport(8 * 4 + 3).Text = "(" & hstatsumm4.Fields("hh1_t_val").Value & ")"
                    txtReport(8 * 4 + 3).Visible = True

                    txtReport(8 * 5 + 3).Text = hstatsumm4.Fields("hh2_par_value").Value
                    txtReport(8 * 5 + 3).Visible = True
                    txtReport(8 * 6 + 3).Text = "(" & hstatsumm4.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6 + 3).Visible = True

                    txtReport(8 * 7 + 3).Text = hstatsumm4.Fields("hh3_par_value").Value
                    txtReport(8 * 7 + 3).Visible = True
                    txtReport(8 * 8 + 3).Text = "(" & hstatsumm4.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8 + 3).Visible = True

                    ' The new hh4 pair fills rows 9 and 10: indices 75 and 83 for column 3, then
                    ' 72/80, 73/81 and 74/82 for columns 0 to 2 from the three earlier recordsets.
                    txtReport(8 * 9 + 3).Text = hstatsumm4.Fields("hh4_par_value").Value
                    txtReport(8 * 9 + 3).Visible = True
                    txtReport(8 * 10 + 3).Text = "(" & hstatsumm4.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10 + 3).Visible = True

                    txtReport(8 * 9).Text = hstatsumm1.Fields("hh4_par_value").Value
                    txtReport(8 * 9).Visible = True
                    txtReport(8 * 10).Text = "(" & hstatsumm1.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10).Visible = True

                    txtReport(8 * 9 + 1).Text = hstatsumm2.Fields("hh4_par_value").Value
                    txtReport(8 * 9 + 1).Visible = True
                    txtReport(8 * 10 + 1).Text = "(" & hstatsumm2.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10 + 1).Visible = True

                    txtReport(8 * 9 + 2).Text = hstatsumm3.Fields("hh4_par_value").Value
                    txtReport(8 * 9 + 2).Visible = True
                    txtReport(8 * 10 + 2).Text = "(" & hstatsumm3.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10 + 2).Visible = True

                    ' Span 11 to 83; the tested boxes are 19, 35, 51, 67 and 83 down column 3, and
                    ' 80, 81 and 82 along row 10.
                    For II = 11 To 83
                        If II = 8 * 2 + 3 Or II = 8 * 4 + 3 Or II = 8 * 6 + 3 Or II = 8 * 8 + 3 Or II = 8 * 10 + 3 Or _
                            II = 8 * 10 Or II = 8 * 10 + 1 Or II = 8 * 10 + 2 Then
                            Vals_Str_Len = Len(txtReport(II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(II).Text, 1)
                            If (Microsoft.VisualBasic.Left(txtReport(II).Text, 1) = "(") Then
                                Vals = Val(Mid(txtReport(II).Text, 2, Vals_Str_Len - 1))
                                If Math.Abs(Vals) < 2 Then txtReport(II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                    Next

                Case 5
                    hstatsumm5.MoveFirst()
                    hstatsumm5.MoveLast(0)
                    hhrecordcount = hstatsumm5.RecordCount
                    hstatsumm5.FindFirst("ID = 1")

                    ' The + 4 offset fills rows 1 to 10 of column 4 from hstatsumm5.
                    txtReport(8 * 1 + 4).Text = hstatsumm5.Fields("lambda_par_value").Value
                    txtReport(8 * 1 + 4).Visible = True
                    txtReport(8 * 2 + 4).Text = "(" & hstatsumm5.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 2 + 4).Visible = True
                    txtReport(8 * 3 + 4).Text = hstatsumm5.Fields("hh1_par_value").Value
                    txtReport(8 * 3 + 4).Visible = True
                    txtReport(8 * 4 + 4).Text = "(" & hstatsumm5.Fields("hh1_t_val").Value & ")"
                    txtReport(8 * 4 + 4).Visible = True

                    txtReport(8 * 5 + 4).Text = hstatsumm5.Fields("hh2_par_value").Value
                    txtReport(8 * 5 + 4).Visible = True
                    txtReport(8 * 6 + 4).Text = "(" & hstatsumm5.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6 + 4).Visible = True

                    txtReport(8 * 7 + 4).Text = hstatsumm5.Fields("hh3_par_value").Value
                    txtReport(8 * 7 + 4).Visible = True
                    txtReport(8 * 8 + 4).Text = "(" & hstatsumm5.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8 + 4).Visible = True

                    txtReport(8 * 9 + 4).Text = hstatsumm5.Fields("hh4_par_value").Value
                    txtReport(8 * 9 + 4).Visible = True
                    txtReport(8 * 10 + 4).Text = "(" & hstatsumm5.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10 + 4).Visible = True

                    ' hh5 opens rows 11 and 12: 92 and 100 in column 4, and columns 0 to 3 follow
                    ' from hstatsumm1 to hstatsumm4 at 88 to 91 and 96 to 99.
                    txtReport(8 * 11 + 4).Text = hstatsumm5.Fields("hh5_par_value").Value
                    txtReport(8 * 11 + 4).Visible = True
                    txtReport(8 * 12 + 4).Text = "(" & hstatsumm5.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12 + 4).Visible = True

                    txtReport(8 * 11).Text = hstatsumm1.Fields("hh5_par_value").Value
                    txtReport(8 * 11).Visible = True
                    txtReport(8 * 12).Text = "(" & hstatsumm1.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12).Visible = True

                    txtReport(8 * 11 + 1).Text = hstatsumm2.Fields("hh5_par_value").Value
                    txtReport(8 * 11 + 1).Visible = True
                    txtReport(8 * 12 + 1).Text = "(" & hstatsumm2.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12 + 1).Visible = True

                    txtReport(8 * 11 + 2).Text = hstatsumm3.Fields("hh5_par_value").Value
                    txtReport(8 * 11 + 2).Visible = True
                    txtReport(8 * 12 + 2).Text = "(" & hstatsumm3.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12 + 2).Visible = True

                    txtReport(8 * 11 + 3).Text = hstatsumm4.Fields("hh5_par_value").Value
                    txtReport(8 * 11 + 3).Visible = True
                    txtReport(8 * 12 + 3).Text = "(" & hstatsumm4.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12 + 3).Visible = True

                    ' Span 12 to 100; the tested boxes are 20, 36, 52, 68, 84 and 100 in column 4,
                    ' and 96 to 99 in row 12.
                    For II = 12 To 100
                        If II = 8 * 2 + 4 Or II = 8 * 4 + 4 Or II = 8 * 6 + 4 Or II = 8 * 8 + 4 Or II = 8 * 10 + 4 Or II = 8 * 12 + 4 Or _
                            II = 8 * 12 Or II = 8 * 12 + 1 Or II = 8 * 12 + 2 Or II = 8 * 12 + 3 Then
                            Vals_Str_Len = Len(txtReport(II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(II).Text, 1)
                            If (Microsoft.VisualBasic.Left(txtReport(II).Text, 1) = "(") Then
                                Vals = Val(Mid(txtReport(II).Text, 2, Vals_Str_Len - 1))
                                If Math.Abs(Vals) < 2 Then txtReport(II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                    Next
                Case 6
                    hstatsumm6.MoveFirst()
                    hstatsumm6.MoveLast(0)
                    hhrecordcount = hstatsumm6.RecordCount
                    hstatsumm6.FindFirst("ID = 1")

                    ' The + 5 offset fills rows 1 to 12 of column 5 from hstatsumm6.
                    txtReport(8 * 1 + 5).Text = hstatsumm6.Fields("lambda_par_value").Value
                    txtReport(8 * 1 + 5).Visible = True
                    txtReport(8 * 2 + 5).Text = "(" & hstatsumm6.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 2 + 5).Visible = True
                    txtReport(8 * 3 + 5).Text = hstatsumm6.Fields("hh1_par_value").Value
                    txtReport(8 * 3 + 5).Visible = True
                    txtReport(8 * 4 + 5).Text = "(" & hstatsumm6.Fields("hh1_t_val").Value & ")"
                    txtReport(8 * 4 + 5).Visible = True

                    txtReport(8 * 5 + 5).Text = hstatsumm6.Fields("hh2_par_value").Value
                    txtReport(8 * 5 + 5).Visible = True
                    txtReport(8 * 6 + 5).Text = "(" & hstatsumm6.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6 + 5).Visible = True

                    txtReport(8 * 7 + 5).Text = hstatsumm6.Fields("hh3_par_value").Value
                    txtReport(8 * 7 + 5).Visible = True
                    txtReport(8 * 8 + 5).Text = "(" & hstatsumm6.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8 + 5).Visible = True

                    txtReport(8 * 9 + 5).Text = hstatsumm6.Fields("hh4_par_value").Value
                    txtReport(8 * 9 + 5).Visible = True
                    txtReport(8 * 10 + 5).Text = "(" & hstatsumm6.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10 + 5).Visible = True

                    txtReport(8 * 11 + 5).Text = hstatsumm6.Fields("hh5_par_value").Value
                    txtReport(8 * 11 + 5).Visible = True
                    txtReport(8 * 12 + 5).Text = "(" & hstatsumm6.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12 + 5).Visible = True

                    ' hh6 adds rows 13 and 14: column 5 at 109 and 117, and columns 0 to 4 at 104
                    ' to 108 and 112 to 116.
                    txtReport(8 * 13 + 5).Text = hstatsumm6.Fields("hh6_par_value").Value
                    txtReport(8 * 13 + 5).Visible = True
                    txtReport(8 * 14 + 5).Text = "(" & hstatsumm6.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14 + 5).Visible = True

                    txtReport(8 * 13).Text = hstatsumm1.Fields("hh6_par_value").Value
                    txtReport(8 * 13).Visible = True
                    txtReport(8 * 14).Text = "(" & hstatsumm1.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14).Visible = True

                    txtReport(8 * 13 + 1).Text = hstatsumm2.Fields("hh6_par_value").Value
                    txtReport(8 * 13 + 1).Visible = True
                    txtReport(8 * 14 + 1).Text = "(" & hstatsumm2.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14 + 1).Visible = True

                    txtReport(8 * 13 + 2).Text = hstatsumm3.Fields("hh6_par_value").Value
                    txtReport(8 * 13 + 2).Visible = True
                    txtReport(8 * 14 + 2).Text = "(" & hstatsumm3.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14 + 2).Visible = True

                    txtReport(8 * 13 + 3).Text = hstatsumm4.Fields("hh6_par_value").Value
                    txtReport(8 * 13 + 3).Visible = True
                    txtReport(8 * 14 + 3).Text = "(" & hstatsumm4.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14 + 3).Visible = True

                    txtReport(8 * 13 + 4).Text = hstatsumm5.Fields("hh6_par_value").Value
                    txtReport(8 * 13 + 4).Visible = True
                    txtReport(8 * 14 + 4).Text = "(" & hstatsumm5.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14 + 4).Visible = True

                    ' Span 13 to 117; the tested boxes are 21, 37, 53, 69, 85, 101 and 117 in
                    ' column 5, and 112 to 116 in row 14.
                    For II = 13 To 117
                        If II = 8 * 2 + 5 Or II = 8 * 4 + 5 Or II = 8 * 6 + 5 Or II = 8 * 8 + 5 Or II = 8 * 10 + 5 Or II = 8 * 12 + 5 Or _
                            II = 8 * 14 + 5 Or II = 8 * 14 Or II = 8 * 14 + 1 Or II = 8 * 14 + 2 Or II = 8 * 14 + 3 Or II = 8 * 14 + 4 Then
                            Vals_Str_Len = Len(txtReport(II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(II).Text, 1)
                            If (Microsoft.VisualBasic.Left(txtReport(II).Text, 1) = "(") Then
                                Vals = Val(Mid(txtReport(II).Text, 2, Vals_Str_Len - 1))
                                If Math.Abs(Vals) < 2 Then txtReport(II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                    Next
                Case 7
                    hstatsumm7.MoveFirst()
                    hstatsumm7.MoveLast(0)
                    hhrecordcount = hstatsumm7.RecordCount
                    hstatsumm7.FindFirst("ID = 1")

                    ' The + 6 offset fills rows 1 to 14 of column 6 from hstatsumm7.
                    txtReport(8 * 1 + 6).Text = hstatsumm7.Fields("lambda_par_value").Value
                    txtReport(8 * 1 + 6).Visible = True
                    txtReport(8 * 2 + 6).Text = "(" & hstatsumm7.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 2 + 6).Visible = True
                    txtReport(8 * 3 + 6).Text = hstatsumm7.Fields("hh1_par_value").Value
                    txtReport(8 * 3 + 6).Visible = True
                    txtReport(8 * 4 + 6).Text = "(" & hstatsumm7.Fields("hh1_t_val").Value & ")"
                    txtReport(8 * 4 + 6).Visible = True

                    txtReport(8 * 5 + 6).Text = hstatsumm7.Fields("hh2_par_value").Value
                    txtReport(8 * 5 + 6).Visible = True
                    txtReport(8 * 6 + 6).Text = "(" & hstatsumm7.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6 + 6).Visible = True

                    txtReport(8 * 7 + 6).Text = hstatsumm7.Fields("hh3_par_value").Value
                    txtReport(8 * 7 + 6).Visible = True
                    txtReport(8 * 8 + 6).Text = "(" & hstatsumm7.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8 + 6).Visible = True

                    txtReport(8 * 9 + 6).Text = hstatsumm7.Fields("hh4_par_value").Value
                    txtReport(8 * 9 + 6).Visible = True
                    txtReport(8 * 10 + 6).Text = "(" & hstatsumm7.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10 + 6).Visible = True

                    txtReport(8 * 11 + 6).Text = hstatsumm7.Fields("hh5_par_value").Value
                    txtReport(8 * 11 + 6).Visible = True
                    txtReport(8 * 12 + 6).Text = "(" & hstatsumm7.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12 + 6).Visible = True

                    txtReport(8 * 13 + 6).Text = hstatsumm7.Fields("hh6_par_value").Value
                    txtReport(8 * 13 + 6).Visible = True
                    txtReport(8 * 14 + 6).Text = "(" & hstatsumm7.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14 + 6).Visible = True

                    ' hh7 adds rows 15 and 16: 126 and 134 for column 6, and columns 0 to 5 at 120
                    ' to 125 and 128 to 133.
                    txtReport(8 * 15 + 6).Text = hstatsumm7.Fields("hh7_par_value").Value
                    txtReport(8 * 15 + 6).Visible = True
                    txtReport(8 * 16 + 6).Text = "(" & hstatsumm7.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16 + 6).Visible = True

                    txtReport(8 * 15).Text = hstatsumm1.Fields("hh7_par_value").Value
                    txtReport(8 * 15).Visible = True
                    txtReport(8 * 16).Text = "(" & hstatsumm1.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16).Visible = True

                    txtReport(8 * 15 + 1).Text = hstatsumm2.Fields("hh7_par_value").Value
                    txtReport(8 * 15 + 1).Visible = True
                    txtReport(8 * 16 + 1).Text = "(" & hstatsumm2.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16 + 1).Visible = True

                    txtReport(8 * 15 + 2).Text = hstatsumm3.Fields("hh7_par_value").Value
                    txtReport(8 * 15 + 2).Visible = True
                    txtReport(8 * 16 + 2).Text = "(" & hstatsumm3.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16 + 2).Visible = True

                    txtReport(8 * 15 + 3).Text = hstatsumm4.Fields("hh7_par_value").Value
                    txtReport(8 * 15 + 3).Visible = True
                    txtReport(8 * 16 + 3).Text = "(" & hstatsumm4.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16 + 3).Visible = True

                    txtReport(8 * 15 + 4).Text = hstatsumm5.Fields("hh7_par_value").Value
                    txtReport(8 * 15 + 4).Visible = True
                    txtReport(8 * 16 + 4).Text = "(" & hstatsumm5.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16 + 4).Visible = True

                    txtReport(8 * 15 + 5).Text = hstatsumm6.Fields("hh7_par_value").Value
                    txtReport(8 * 15 + 5).Visible = True
                    txtReport(8 * 16 + 5).Text = "(" & hstatsumm6.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16 + 5).Visible = True

                    ' Span 14 to 134; the tested boxes are 22, 38, 54, 70, 86, 102, 118 and 134 in
                    ' column 6, and 128 to 133 in row 16.
                    For II = 14 To 134
                        If II = 8 * 2 + 6 Or II = 8 * 4 + 6 Or II = 8 * 6 + 6 Or II = 8 * 8 + 6 Or II = 8 * 10 + 6 Or II = 8 * 12 + 6 Or _
                            II = 8 * 14 + 6 Or II = 8 * 16 + 6 Or II = 8 * 16 Or II = 8 * 16 + 1 Or II = 8 * 16 + 2 Or II = 8 * 16 + 3 Or _
                            II = 8 * 16 + 4 Or II = 8 * 16 + 5 Then
                            Vals_Str_Len = Len(txtReport(II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(II).Text, 1)
                            If (Microsoft.VisualBasic.Left(txtReport(II).Text, 1) = "(") Then
                                Vals = Val(Mid(txtReport(II).Text, 2, Vals_Str_Len - 1))
                                If Math.Abs(Vals) < 2 Then txtReport(II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                    Next
                Case 8
                    ' hstatsumm8 is read only in this case, since no later case exists to extend
                    ' its column.
                    hstatsumm8.MoveFirst()
                    hstatsumm8.MoveLast(0)
                    hhrecordcount = hstatsumm8.RecordCount
                    hstatsumm8.FindFirst("ID = 1")

                    ' The + 7 offset fills rows 1 to 16 of column 7, the last column, from
                    ' hstatsumm8.
                    txtReport(8 * 1 + 7).Text = hstatsumm8.Fields("lambda_par_value").Value
                    txtReport(8 * 1 + 7).Visible = True
                    txtReport(8 * 2 + 7).Text = "(" & hstatsumm8.Fields("lambda_t_val").Value & ")"
                    txtReport(8 * 2 + 7).Visible = True
                    txtReport(8 * 3 + 7).Text = hstatsumm8.Fields("hh1_par_value").Value
                    txtReport(8 * 3 + 7).Visible = True
                    txtReport(8 * 4 + 7).Text = "(" & hstatsumm8.Fields("hh1_t_val").Value & ")"
                    txtReport(8 * 4 + 7).Visible = True

                    txtReport(8 * 5 + 7).Text = hstatsumm8.Fields("hh2_par_value").Value
                    txtReport(8 * 5 + 7).Visible = True
                    txtReport(8 * 6 + 7).Text = "(" & hstatsumm8.Fields("hh2_t_val").Value & ")"
                    txtReport(8 * 6 + 7).Visible = True

                    txtReport(8 * 7 + 7).Text = hstatsumm8.Fields("hh3_par_value").Value
                    txtReport(8 * 7 + 7).Visible = True
                    txtReport(8 * 8 + 7).Text = "(" & hstatsumm8.Fields("hh3_t_val").Value & ")"
                    txtReport(8 * 8 + 7).Visible = True

                    txtReport(8 * 9 + 7).Text = hstatsumm8.Fields("hh4_par_value").Value
                    txtReport(8 * 9 + 7).Visible = True
                    txtReport(8 * 10 + 7).Text = "(" & hstatsumm8.Fields("hh4_t_val").Value & ")"
                    txtReport(8 * 10 + 7).Visible = True

                    txtReport(8 * 11 + 7).Text = hstatsumm8.Fields("hh5_par_value").Value
                    txtReport(8 * 11 + 7).Visible = True
                    txtReport(8 * 12 + 7).Text = "(" & hstatsumm8.Fields("hh5_t_val").Value & ")"
                    txtReport(8 * 12 + 7).Visible = True

                    txtReport(8 * 13 + 7).Text = hstatsumm8.Fields("hh6_par_value").Value
                    txtReport(8 * 13 + 7).Visible = True
                    txtReport(8 * 14 + 7).Text = "(" & hstatsumm8.Fields("hh6_t_val").Value & ")"
                    txtReport(8 * 14 + 7).Visible = True

                    txtReport(8 * 15 + 7).Text = hstatsumm8.Fields("hh7_par_value").Value
                    txtReport(8 * 15 + 7).Visible = True
                    txtReport(8 * 16 + 7).Text = "(" & hstatsumm8.Fields("hh7_t_val").Value & ")"
                    txtReport(8 * 16 + 7).Visible = True

                    ' hh8 fills rows 17 and 18, the bottom of the grid: 143 and 151 for column 7,
                    ' and columns 0 to 6 at 136 to 142 and 144 to 150.
                    txtReport(8 * 17 + 7).Text = hstatsumm8.Fields("hh8_par_value").Value
                    txtReport(8 * 17 + 7).Visible = True
                    txtReport(8 * 18 + 7).Text = "(" & hstatsumm8.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18 + 7).Visible = True

                    txtReport(8 * 17).Text = hstatsumm1.Fields("hh8_par_value").Value
                    txtReport(8 * 17).Visible = True
                    txtReport(8 * 18).Text = "(" & hstatsumm1.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18).Visible = True

                    txtReport(8 * 17 + 1).Text = hstatsumm2.Fields("hh8_par_value").Value
                    txtReport(8 * 17 + 1).Visible = True
                    txtReport(8 * 18 + 1).Text = "(" & hstatsumm2.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18 + 1).Visible = True

                    txtReport(8 * 17 + 2).Text = hstatsumm3.Fields("hh8_par_value").Value
                    txtReport(8 * 17 + 2).Visible = True
                    txtReport(8 * 18 + 2).Text = "(" & hstatsumm3.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18 + 2).Visible = True

                    txtReport(8 * 17 + 3).Text = hstatsumm4.Fields("hh8_par_value").Value
                    txtReport(8 * 17 + 3).Visible = True
                    txtReport(8 * 18 + 3).Text = "(" & hstatsumm4.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18 + 3).Visible = True

                    txtReport(8 * 17 + 4).Text = hstatsumm5.Fields("hh8_par_value").Value
                    txtReport(8 * 17 + 4).Visible = True
                    txtReport(8 * 18 + 4).Text = "(" & hstatsumm5.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18 + 4).Visible = True

                    txtReport(8 * 17 + 5).Text = hstatsumm6.Fields("hh8_par_value").Value
                    txtReport(8 * 17 + 5).Visible = True
                    txtReport(8 * 18 + 5).Text = "(" & hstatsumm6.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18 + 5).Visible = True

                    txtReport(8 * 17 + 6).Text = hstatsumm7.Fields("hh8_par_value").Value
                    txtReport(8 * 17 + 6).Visible = True
                    txtReport(8 * 18 + 6).Text = "(" & hstatsumm7.Fields("hh8_t_val").Value & ")"
                    txtReport(8 * 18 + 6).Visible = True

                    ' Span 15 to 151 reaches the last box. The tested boxes are 23, 39, 55, 71,
                    ' 87, 103, 119, 135 and 151 in column 7, and 144 to 150 in row 18. When
                    ' hh_cat_count is 8, all eight columns then hold lambda and hh1 to hh8.
                    For II = 15 To 151
                        If II = 8 * 2 + 7 Or II = 8 * 4 + 7 Or II = 8 * 6 + 7 Or II = 8 * 8 + 7 Or II = 8 * 10 + 7 Or II = 8 * 12 + 7 Or _
                            II = 8 * 14 + 7 Or II = 8 * 16 + 7 Or II = 8 * 18 + 7 Or II = 8 * 18 Or II = 8 * 18 + 1 Or II = 8 * 18 + 2 Or _
                            II = 8 * 18 + 3 Or II = 8 * 18 + 4 Or II = 8 * 18 + 5 Or II = 8 * 18 + 6 Then
                            Vals_Str_Len = Len(txtReport(II).Text)
                            Vals_Str = Microsoft.VisualBasic.Left(txtReport(II).Text, 1)
                            If (Microsoft.VisualBasic.Left(txtReport(II).Text, 1) = "(") Then
                                Vals = Val(Mid(txtReport(II).Text, 2, Vals_Str_Len - 1))
                                If Math.Abs(Vals) < 2 Then txtReport(II).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                    Next
            End Select
        Next

    End Sub
End Class
