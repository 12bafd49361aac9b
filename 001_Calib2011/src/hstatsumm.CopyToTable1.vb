' Replaces the contents of the hstatsumm1 recordset with a row-for-row copy of hstatsumm_temp.
' numfile1 first deletes every row of hstatsumm1 one at a time from the front. It then walks
' hstatsumm_temp from its first row, adding one new hstatsumm1 row per source row and copying each
' field under the same name. Both recordsets are module-level state of hstatsumm and must already
' be open when numfile1 is called. hstatsumm_temp is moved forward once per copied row and is left
' there.
Option Strict Off
Option Explicit On

Partial Module hstatsumm
    ''' <summary>
    ''' hstatsumm1 ends up with as many rows as the loop count taken from
    ''' hstatsumm_temp.RecordCount, each holding the unchanged values of the matching source row; no
    ''' value is transformed on the way.
    ''' </summary>
    Private Sub numfile1()
        'PURPOSE: makes sure hstatsumm1 table is empty before use

        Dim deleterecs As Integer
        Dim runningtotrecs As Integer


        ' Skipping this block when the table is already empty avoids MoveFirst and MoveLast on a
        ' recordset with no current row.
        If hstatsumm1.RecordCount > 0 Then
            hstatsumm1.MoveFirst()
            ' Moving to the last row before reading RecordCount means the count is taken after the
            ' whole recordset has been traversed, so it covers all rows and not only those visited
            ' so far.
            hstatsumm1.MoveLast()
            Dim deleterecords As Integer
            ' The count is saved before deleting so the loop bound stays fixed while rows
            ' disappear; for example, with 3 rows the loop runs three times, each pass deleting
            ' whatever row is then first, leaving none.
            deleterecords = hstatsumm1.RecordCount
            For deleterecs = 1 To deleterecords
                ' After a Delete there is no valid current row, so each pass moves back to the
                ' first remaining row before deleting again.
                hstatsumm1.MoveFirst()
                hstatsumm1.Delete()
            Next deleterecs
            hstatsumm_temp.MoveFirst()
        End If

        'add value of old calib table to hstatsumm1 table
        hstatsumm_temp.MoveFirst()
        ' A VB For loop evaluates its upper bound once, so the number of copied rows is fixed by
        ' hstatsumm_temp.RecordCount at this moment, and a count of 0 runs no pass; the loop stops
        ' on this count, not on an end-of-file check.
        For runningtotrecs = 1 To hstatsumm_temp.RecordCount
            ' AddNew opens a fresh row buffer, and the values assigned below are stored only when
            ' Update runs at the end of the pass, so the order of the field assignments in between
            ' does not matter, as with the hh2 to hh8 pairs whose avg_elas and std_dev copies come
            ' in varying order.
            hstatsumm1.AddNew()
            ' The source ID is copied, not generated, so each new row keeps the ID of its source
            ' row; because hstatsumm1 was emptied above, these IDs cannot meet leftover rows.
            hstatsumm1.Fields("ID").Value = hstatsumm_temp.Fields("ID").Value
            ' Every field is looked up by the same name on both sides, so each name used here must
            ' exist in both recordsets, and a name missing from either raises an error on that
            ' line.
            hstatsumm1.Fields("uniform_dist").Value = hstatsumm_temp.Fields("uniform_dist").Value
            hstatsumm1.Fields("perfect_dist").Value = hstatsumm_temp.Fields("perfect_dist").Value
            hstatsumm1.Fields("max_search").Value = hstatsumm_temp.Fields("max_search").Value
            hstatsumm1.Fields("startval1").Value = hstatsumm_temp.Fields("startval1").Value
            hstatsumm1.Fields("startval2").Value = hstatsumm_temp.Fields("startval2").Value
            hstatsumm1.Fields("startval3").Value = hstatsumm_temp.Fields("startval3").Value
            hstatsumm1.Fields("startval4").Value = hstatsumm_temp.Fields("startval4").Value
            hstatsumm1.Fields("startval5").Value = hstatsumm_temp.Fields("startval5").Value
            hstatsumm1.Fields("startval6").Value = hstatsumm_temp.Fields("startval6").Value
            hstatsumm1.Fields("startval7").Value = hstatsumm_temp.Fields("startval7").Value
            hstatsumm1.Fields("startval8").Value = hstatsumm_temp.Fields("startval8").Value
            hstatsumm1.Fields("startval9").Value = hstatsumm_temp.Fields("startval9").Value
            hstatsumm1.Fields("startval10").Value = hstatsumm_temp.Fields("startval10").Value
            hstatsumm1.Fields("startval11").Value = hstatsumm_temp.Fields("startval11").Value
            hstatsumm1.Fields("startval12").Value = hstatsumm_temp.Fields("startval12").Value
            hstatsumm1.Fields("startval13").Value = hstatsumm_temp.Fields("startval13").Value
            hstatsumm1.Fields("startval14").Value = hstatsumm_temp.Fields("startval14").Value
            hstatsumm1.Fields("final_criterion").Value = hstatsumm_temp.Fields("final_criterion").Value
            hstatsumm1.Fields("alpha_par_value").Value = hstatsumm_temp.Fields("alpha_par_value").Value
            hstatsumm1.Fields("alpha_std_err").Value = hstatsumm_temp.Fields("alpha_std_err").Value
            hstatsumm1.Fields("alpha_t_val").Value = hstatsumm_temp.Fields("alpha_t_val").Value
            hstatsumm1.Fields("beta_par_value").Value = hstatsumm_temp.Fields("beta_par_value").Value
            hstatsumm1.Fields("beta_std_err").Value = hstatsumm_temp.Fields("beta_std_err").Value
            hstatsumm1.Fields("beta_t_val").Value = hstatsumm_temp.Fields("beta_t_val").Value
            hstatsumm1.Fields("vacdev_par_value").Value = hstatsumm_temp.Fields("vacdev_par_value").Value
            hstatsumm1.Fields("vacdev_std_err").Value = hstatsumm_temp.Fields("vacdev_std_err").Value
            hstatsumm1.Fields("vacdev_t_val").Value = hstatsumm_temp.Fields("vacdev_t_val").Value
            hstatsumm1.Fields("perdev_par_value").Value = hstatsumm_temp.Fields("perdev_par_value").Value
            hstatsumm1.Fields("perdev_std_err").Value = hstatsumm_temp.Fields("perdev_std_err").Value
            hstatsumm1.Fields("perdev_t_val").Value = hstatsumm_temp.Fields("perdev_t_val").Value
            hstatsumm1.Fields("reslnd_par_value").Value = hstatsumm_temp.Fields("reslnd_par_value").Value
            hstatsumm1.Fields("reslnd_std_err").Value = hstatsumm_temp.Fields("reslnd_std_err").Value
            hstatsumm1.Fields("reslnd_t_val").Value = hstatsumm_temp.Fields("reslnd_t_val").Value
            hstatsumm1.Fields("hh1_par_value").Value = hstatsumm_temp.Fields("hh1_par_value").Value
            hstatsumm1.Fields("hh1_std_err").Value = hstatsumm_temp.Fields("hh1_std_err").Value
            hstatsumm1.Fields("hh1_t_val").Value = hstatsumm_temp.Fields("hh1_t_val").Value
            hstatsumm1.Fields("hh2_par_value").Value = hstatsumm_temp.Fields("hh2_par_value").Value
            hstatsumm1.Fields("hh2_std_err").Value = hstatsumm_temp.Fields("hh2_std_err").Value
            hstatsumm1.Fields("hh2_t_val").Value = hstatsumm_temp.Fields("hh2_t_val").Value
            hstatsumm1.Fields("hh3_par_value").Value = hstatsumm_temp.Fields("hh3_par_value").Value
            hstatsumm1.Fields("hh3_std_err").Value = hstatsumm_temp.Fields("hh3_std_err").Value
            hstatsumm1.Fields("hh3_t_val").Value = hstatsumm_temp.Fields("hh3_t_val").Value
            hstatsumm1.Fields("hh4_par_value").Value = hstatsumm_temp.Fields("hh4_par_value").Value
            hstatsumm1.Fields("hh4_std_err").Value = hstatsumm_temp.Fields("hh4_std_err").Value
            hstatsumm1.Fields("hh4_t_val").Value = hstatsumm_temp.Fields("hh4_t_val").Value
            hstatsumm1.Fields("hh5_par_value").Value = hstatsumm_temp.Fields("hh5_par_value").Value
            hstatsumm1.Fields("hh5_std_err").Value = hstatsumm_temp.Fields("hh5_std_err").Value
            hstatsumm1.Fields("hh5_t_val").Value = hstatsumm_temp.Fields("hh5_t_val").Value
            hstatsumm1.Fields("hh6_par_value").Value = hstatsumm_temp.Fields("hh6_par_value").Value
            hstatsumm1.Fields("hh6_std_err").Value = hstatsumm_temp.Fields("hh6_std_err").Value
            hstatsumm1.Fields("hh6_t_val").Value = hstatsumm_temp.Fields("hh6_t_val").Value
            hstatsumm1.Fields("hh7_par_value").Value = hstatsumm_temp.Fields("hh7_par_value").Value
            hstatsumm1.Fields("hh7_std_err").Value = hstatsumm_temp.Fields("hh7_std_err").Value
            hstatsumm1.Fields("hh7_t_val").Value = hstatsumm_temp.Fields("hh7_t_val").Value
            hstatsumm1.Fields("hh8_par_value").Value = hstatsumm_temp.Fields("hh8_par_value").Value
            hstatsumm1.Fields("hh8_std_err").Value = hstatsumm_temp.Fields("hh8_std_err").Value
            hstatsumm1.Fields("hh8_t_val").Value = hstatsumm_temp.Fields("hh8_t_val").Value
            hstatsumm1.Fields("r_squared").Value = hstatsumm_temp.Fields("r_squared").Value
            hstatsumm1.Fields("bw_likelihood").Value = hstatsumm_temp.Fields("bw_likelihood").Value
            hstatsumm1.Fields("imp_avg_elas").Value = hstatsumm_temp.Fields("imp_avg_elas").Value
            hstatsumm1.Fields("imp_std_dev").Value = hstatsumm_temp.Fields("imp_std_dev").Value
            hstatsumm1.Fields("vacdev_avg_elas").Value = hstatsumm_temp.Fields("vacdev_avg_elas").Value
            hstatsumm1.Fields("vacdev_std_dev").Value = hstatsumm_temp.Fields("vacdev_std_dev").Value
            hstatsumm1.Fields("perdev_avg_elas").Value = hstatsumm_temp.Fields("perdev_avg_elas").Value
            hstatsumm1.Fields("perdev_std_dev").Value = hstatsumm_temp.Fields("perdev_std_dev").Value
            hstatsumm1.Fields("reslnd_avg_elas").Value = hstatsumm_temp.Fields("reslnd_avg_elas").Value
            hstatsumm1.Fields("reslnd_std_dev").Value = hstatsumm_temp.Fields("reslnd_std_dev").Value
            hstatsumm1.Fields("hh1_avg_elas").Value = hstatsumm_temp.Fields("hh1_avg_elas").Value
            hstatsumm1.Fields("hh1_std_dev").Value = hstatsumm_temp.Fields("hh1_std_dev").Value
            hstatsumm1.Fields("hh2_std_dev").Value = hstatsumm_temp.Fields("hh2_std_dev").Value
            hstatsumm1.Fields("hh2_avg_elas").Value = hstatsumm_temp.Fields("hh2_avg_elas").Value
            hstatsumm1.Fields("hh3_avg_elas").Value = hstatsumm_temp.Fields("hh3_avg_elas").Value
            hstatsumm1.Fields("hh3_std_dev").Value = hstatsumm_temp.Fields("hh3_std_dev").Value
            hstatsumm1.Fields("hh4_std_dev").Value = hstatsumm_temp.Fields("hh4_std_dev").Value
            hstatsumm1.Fields("hh4_avg_elas").Value = hstatsumm_temp.Fields("hh4_avg_elas").Value
            hstatsumm1.Fields("hh5_std_dev").Value = hstatsumm_temp.Fields("hh5_std_dev").Value
            hstatsumm1.Fields("hh5_avg_elas").Value = hstatsumm_temp.Fields("hh5_avg_elas").Value
            hstatsumm1.Fields("hh6_std_dev").Value = hstatsumm_temp.Fields("hh6_std_dev").Value
            hstatsumm1.Fields("hh6_avg_elas").Value = hstatsumm_temp.Fields("hh6_avg_elas").Value
            hstatsumm1.Fields("hh7_std_dev").Value = hstatsumm_temp.Fields("hh7_std_dev").Value
            hstatsumm1.Fields("hh7_avg_elas").Value = hstatsumm_temp.Fields("hh7_avg_elas").Value
            hstatsumm1.Fields("hh8_std_dev").Value = hstatsumm_temp.Fields("hh8_std_dev").Value
            hstatsumm1.Fields("hh8_avg_elas").Value = hstatsumm_temp.Fields("hh8_avg_elas").Value
            ' The lambda elasticity fields are copied here and its parameter, standard error and t
            ' value only at the end; within one AddNew and Update pass this placement has no
            ' effect on the stored row.
            hstatsumm1.Fields("lambda_avg_elas").Value = hstatsumm_temp.Fields("lambda_avg_elas").Value
            hstatsumm1.Fields("lambda_std_dev").Value = hstatsumm_temp.Fields("lambda_std_dev").Value
            hstatsumm1.Fields("abs_pct_err").Value = hstatsumm_temp.Fields("abs_pct_err").Value
            hstatsumm1.Fields("mape_largest").Value = hstatsumm_temp.Fields("mape_largest").Value
            hstatsumm1.Fields("mape_smallest").Value = hstatsumm_temp.Fields("mape_smallest").Value
            hstatsumm1.Fields("marmo").Value = hstatsumm_temp.Fields("marmo").Value
            hstatsumm1.Fields("mape_region_smallest").Value = hstatsumm_temp.Fields("mape_region_smallest").Value
            hstatsumm1.Fields("mape_region_largest").Value = hstatsumm_temp.Fields("mape_region_largest").Value
            hstatsumm1.Fields("lambda_par_value").Value = hstatsumm_temp.Fields("lambda_par_value").Value
            hstatsumm1.Fields("lambda_std_err").Value = hstatsumm_temp.Fields("lambda_std_err").Value
            hstatsumm1.Fields("lambda_t_val").Value = hstatsumm_temp.Fields("lambda_t_val").Value
            ' Update commits the filled buffer as one new row of hstatsumm1 before the source
            ' moves on.
            hstatsumm1.Update()
            ' Advances the source so the next pass copies the following row; the target needs no
            ' move because each AddNew starts a row of its own.
            hstatsumm_temp.MoveNext()
        Next runningtotrecs
    End Sub

End Module
