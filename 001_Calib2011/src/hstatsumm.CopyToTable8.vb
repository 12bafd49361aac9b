' Makes the hstatsumm8 recordset an exact copy of hstatsumm_temp through DAO. It first empties
' hstatsumm8 by deleting rows one at a time from the front. It then walks hstatsumm_temp from its
' first record and adds one new hstatsumm8 row per source record, copying a fixed list of columns
' by name. Both recordsets are module-level state of hstatsumm, so callers must have them open and
' updatable beforehand. After the copy, hstatsumm_temp is left positioned past its last copied
' record.
Imports DAO

Partial Module hstatsumm
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effect is rewriting the rows of hstatsumm8
    ''' from hstatsumm_temp.
    ''' </summary>
    Private Sub numfile8()

        Dim index As Integer
        Dim num As Integer
        'reset file to the contents of the temp file
        If hstatsumm8.RecordCount > 0 Then
            hstatsumm8.MoveFirst()
            ' Visiting the last record makes DAO count every row, so the RecordCount read next is
            ' the full table size and not just the rows visited so far.
            hstatsumm8.MoveLast(0)
            num = hstatsumm8.RecordCount
            ' The count is captured before deleting because RecordCount shrinks with each Delete;
            ' for example, with 3 rows the loop runs 3 times and the table ends empty.
            For index = 1 To num
                ' After a Delete there is no valid current record, so each pass repositions on the
                ' first remaining row before deleting it.
                hstatsumm8.MoveFirst()

                hstatsumm8.Delete()
            Next
            hstatsumm_temp.MoveFirst()
        End If

        ' Copying starts from the first source row; DAO raises a no-current-record error here if
        ' hstatsumm_temp has no rows.
        hstatsumm_temp.MoveFirst()
        ' The upper bound is read once when the loop starts, and num is reused as a plain counter;
        ' the loop ends on this count rather than on EOF.
        For num = 1 To hstatsumm_temp.RecordCount

            ' AddNew opens an edit buffer for a new row; the field assignments below go only into
            ' that buffer until Update saves it.
            hstatsumm8.AddNew()
            ' Each column is copied by name, so the same names must exist in both recordsets, and
            ' any hstatsumm8 column not listed here keeps its default value in the new row.
            hstatsumm8.Fields("uniform_dist").Value = hstatsumm_temp.Fields("uniform_dist").Value
            hstatsumm8.Fields("perfect_dist").Value = hstatsumm_temp.Fields("perfect_dist").Value
            hstatsumm8.Fields("max_search").Value = hstatsumm_temp.Fields("max_search").Value
            ' The fourteen startval columns are copied one to one, with no transformation.
            hstatsumm8.Fields("startval1").Value = hstatsumm_temp.Fields("startval1").Value
            hstatsumm8.Fields("startval2").Value = hstatsumm_temp.Fields("startval2").Value
            hstatsumm8.Fields("startval3").Value = hstatsumm_temp.Fields("startval3").Value
            hstatsumm8.Fields("startval4").Value = hstatsumm_temp.Fields("startval4").Value
            hstatsumm8.Fields("startval5").Value = hstatsumm_temp.Fields("startval5").Value
            hstatsumm8.Fields("startval6").Value = hstatsumm_temp.Fields("startval6").Value
            hstatsumm8.Fields("startval7").Value = hstatsumm_temp.Fields("startval7").Value
            hstatsumm8.Fields("startval8").Value = hstatsumm_temp.Fields("startval8").Value
            hstatsumm8.Fields("startval9").Value = hstatsumm_temp.Fields("startval9").Value
            hstatsumm8.Fields("startval10").Value = hstatsumm_temp.Fields("startval10").Value
            hstatsumm8.Fields("startval11").Value = hstatsumm_temp.Fields("startval11").Value
            hstatsumm8.Fields("startval12").Value = hstatsumm_temp.Fields("startval12").Value
            hstatsumm8.Fields("startval13").Value = hstatsumm_temp.Fields("startval13").Value
            hstatsumm8.Fields("startval14").Value = hstatsumm_temp.Fields("startval14").Value
            ' From here each estimated parameter (alpha, beta, vacdev, perdev, reslnd and hh1 to
            ' hh8) is copied as a triple of value, standard error and t value.
            hstatsumm8.Fields("final_criterion").Value = hstatsumm_temp.Fields("final_criterion").Value
            hstatsumm8.Fields("alpha_par_value").Value = hstatsumm_temp.Fields("alpha_par_value").Value
            hstatsumm8.Fields("alpha_std_err").Value = hstatsumm_temp.Fields("alpha_std_err").Value
            hstatsumm8.Fields("alpha_t_val").Value = hstatsumm_temp.Fields("alpha_t_val").Value
            hstatsumm8.Fields("beta_par_value").Value = hstatsumm_temp.Fields("beta_par_value").Value
            hstatsumm8.Fields("beta_std_err").Value = hstatsumm_temp.Fields("beta_std_err").Value
            hstatsumm8.Fields("beta_t_val").Value = hstatsumm_temp.Fields("beta_t_val").Value
            hstatsumm8.Fields("vacdev_par_value").Value = hstatsumm_temp.Fields("vacdev_par_value").Value
            hstatsumm8.Fields("vacdev_std_err").Value = hstatsumm_temp.Fields("vacdev_std_err").Value
            hstatsumm8.Fields("vacdev_t_val").Value = hstatsumm_temp.Fields("vacdev_t_val").Value
            hstatsumm8.Fields("perdev_par_value").Value = hstatsumm_temp.Fields("perdev_par_value").Value
            hstatsumm8.Fields("perdev_std_err").Value = hstatsumm_temp.Fields("perdev_std_err").Value
            hstatsumm8.Fields("perdev_t_val").Value = hstatsumm_temp.Fields("perdev_t_val").Value
            hstatsumm8.Fields("reslnd_par_value").Value = hstatsumm_temp.Fields("reslnd_par_value").Value
            hstatsumm8.Fields("reslnd_std_err").Value = hstatsumm_temp.Fields("reslnd_std_err").Value
            hstatsumm8.Fields("reslnd_t_val").Value = hstatsumm_temp.Fields("reslnd_t_val").Value
            hstatsumm8.Fields("hh1_par_value").Value = hstatsumm_temp.Fields("hh1_par_value").Value
            hstatsumm8.Fields("hh1_std_err").Value = hstatsumm_temp.Fields("hh1_std_err").Value
            hstatsumm8.Fields("hh1_t_val").Value = hstatsumm_temp.Fields("hh1_t_val").Value
            hstatsumm8.Fields("hh2_par_value").Value = hstatsumm_temp.Fields("hh2_par_value").Value
            hstatsumm8.Fields("hh2_std_err").Value = hstatsumm_temp.Fields("hh2_std_err").Value
            hstatsumm8.Fields("hh2_t_val").Value = hstatsumm_temp.Fields("hh2_t_val").Value
            hstatsumm8.Fields("hh3_par_value").Value = hstatsumm_temp.Fields("hh3_par_value").Value
            hstatsumm8.Fields("hh3_std_err").Value = hstatsumm_temp.Fields("hh3_std_err").Value
            hstatsumm8.Fields("hh3_t_val").Value = hstatsumm_temp.Fields("hh3_t_val").Value
            hstatsumm8.Fields("hh4_par_value").Value = hstatsumm_temp.Fields("hh4_par_value").Value
            hstatsumm8.Fields("hh4_std_err").Value = hstatsumm_temp.Fields("hh4_std_err").Value
            hstatsumm8.Fields("hh4_t_val").Value = hstatsumm_temp.Fields("hh4_t_val").Value
            hstatsumm8.Fields("hh5_par_value").Value = hstatsumm_temp.Fields("hh5_par_value").Value
            hstatsumm8.Fields("hh5_std_err").Value = hstatsumm_temp.Fields("hh5_std_err").Value
            hstatsumm8.Fields("hh5_t_val").Value = hstatsumm_temp.Fields("hh5_t_val").Value
            hstatsumm8.Fields("hh6_par_value").Value = hstatsumm_temp.Fields("hh6_par_value").Value
            hstatsumm8.Fields("hh6_std_err").Value = hstatsumm_temp.Fields("hh6_std_err").Value
            hstatsumm8.Fields("hh6_t_val").Value = hstatsumm_temp.Fields("hh6_t_val").Value
            hstatsumm8.Fields("hh7_par_value").Value = hstatsumm_temp.Fields("hh7_par_value").Value
            hstatsumm8.Fields("hh7_std_err").Value = hstatsumm_temp.Fields("hh7_std_err").Value
            hstatsumm8.Fields("hh7_t_val").Value = hstatsumm_temp.Fields("hh7_t_val").Value
            hstatsumm8.Fields("hh8_par_value").Value = hstatsumm_temp.Fields("hh8_par_value").Value
            hstatsumm8.Fields("hh8_std_err").Value = hstatsumm_temp.Fields("hh8_std_err").Value
            hstatsumm8.Fields("hh8_t_val").Value = hstatsumm_temp.Fields("hh8_t_val").Value
            ' Overall fit figures follow the parameter triples.
            hstatsumm8.Fields("r_squared").Value = hstatsumm_temp.Fields("r_squared").Value
            hstatsumm8.Fields("bw_likelihood").Value = hstatsumm_temp.Fields("bw_likelihood").Value
            ' Average elasticity and standard deviation pairs are copied next; because fields are
            ' addressed by name, the mixed order of the hh pairs below has no effect on the stored
            ' row.
            hstatsumm8.Fields("imp_avg_elas").Value = hstatsumm_temp.Fields("imp_avg_elas").Value
            hstatsumm8.Fields("imp_std_dev").Value = hstatsumm_temp.Fields("imp_std_dev").Value
            hstatsumm8.Fields("vacdev_avg_elas").Value = hstatsumm_temp.Fields("vacdev_avg_elas").Value
            hstatsumm8.Fields("vacdev_std_dev").Value = hstatsumm_temp.Fields("vacdev_std_dev").Value
            hstatsumm8.Fields("perdev_avg_elas").Value = hstatsumm_temp.Fields("perdev_avg_elas").Value
            hstatsumm8.Fields("perdev_std_dev").Value = hstatsumm_temp.Fields("perdev_std_dev").Value
            hstatsumm8.Fields("reslnd_avg_elas").Value = hstatsumm_temp.Fields("reslnd_avg_elas").Value
            hstatsumm8.Fields("reslnd_std_dev").Value = hstatsumm_temp.Fields("reslnd_std_dev").Value
            hstatsumm8.Fields("hh1_avg_elas").Value = hstatsumm_temp.Fields("hh1_avg_elas").Value
            hstatsumm8.Fields("hh1_std_dev").Value = hstatsumm_temp.Fields("hh1_std_dev").Value
            hstatsumm8.Fields("hh2_std_dev").Value = hstatsumm_temp.Fields("hh2_std_dev").Value
            hstatsumm8.Fields("hh2_avg_elas").Value = hstatsumm_temp.Fields("hh2_avg_elas").Value
            hstatsumm8.Fields("hh3_avg_elas").Value = hstatsumm_temp.Fields("hh3_avg_elas").Value
            hstatsumm8.Fields("hh3_std_dev").Value = hstatsumm_temp.Fields("hh3_std_dev").Value
            hstatsumm8.Fields("hh4_std_dev").Value = hstatsumm_temp.Fields("hh4_std_dev").Value
            hstatsumm8.Fields("hh4_avg_elas").Value = hstatsumm_temp.Fields("hh4_avg_elas").Value
            hstatsumm8.Fields("hh5_std_dev").Value = hstatsumm_temp.Fields("hh5_std_dev").Value
            hstatsumm8.Fields("hh5_avg_elas").Value = hstatsumm_temp.Fields("hh5_avg_elas").Value
            hstatsumm8.Fields("hh6_std_dev").Value = hstatsumm_temp.Fields("hh6_std_dev").Value
            hstatsumm8.Fields("hh6_avg_elas").Value = hstatsumm_temp.Fields("hh6_avg_elas").Value
            hstatsumm8.Fields("hh7_std_dev").Value = hstatsumm_temp.Fields("hh7_std_dev").Value
            hstatsumm8.Fields("hh7_avg_elas").Value = hstatsumm_temp.Fields("hh7_avg_elas").Value
            hstatsumm8.Fields("hh8_std_dev").Value = hstatsumm_temp.Fields("hh8_std_dev").Value
            hstatsumm8.Fields("hh8_avg_elas").Value = hstatsumm_temp.Fields("hh8_avg_elas").Value
            hstatsumm8.Fields("lambda_avg_elas").Value = hstatsumm_temp.Fields("lambda_avg_elas").Value
            hstatsumm8.Fields("lambda_std_dev").Value = hstatsumm_temp.Fields("lambda_std_dev").Value
            ' The error summary columns, including the region extremes, are copied unchanged.
            hstatsumm8.Fields("abs_pct_err").Value = hstatsumm_temp.Fields("abs_pct_err").Value
            hstatsumm8.Fields("mape_largest").Value = hstatsumm_temp.Fields("mape_largest").Value
            hstatsumm8.Fields("mape_smallest").Value = hstatsumm_temp.Fields("mape_smallest").Value
            hstatsumm8.Fields("marmo").Value = hstatsumm_temp.Fields("marmo").Value
            hstatsumm8.Fields("mape_region_smallest").Value = hstatsumm_temp.Fields("mape_region_smallest").Value
            hstatsumm8.Fields("mape_region_largest").Value = hstatsumm_temp.Fields("mape_region_largest").Value
            ' The lambda triple is assigned last but is stored in its named columns just like the
            ' other parameters.
            hstatsumm8.Fields("lambda_par_value").Value = hstatsumm_temp.Fields("lambda_par_value").Value
            hstatsumm8.Fields("lambda_std_err").Value = hstatsumm_temp.Fields("lambda_std_err").Value
            hstatsumm8.Fields("lambda_t_val").Value = hstatsumm_temp.Fields("lambda_t_val").Value
            ' Update commits the buffered row; without it the new row would be discarded at the
            ' next AddNew or move.
            hstatsumm8.Update()
            ' Advances the source so the next pass copies the following record; together with the
            ' fixed count, this keeps source and target rows in the same order.
            hstatsumm_temp.MoveNext()
        Next num
    End Sub
End Module
