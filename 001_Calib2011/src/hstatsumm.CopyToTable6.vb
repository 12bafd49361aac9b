' Replaces the whole contents of the hstatsumm6 table with a copy of the rows in hstatsumm_temp.
' The routine first empties the target recordset by deleting its first record over and over. It
' then walks the source recordset from its first row, adding one target row per source row and
' copying each named field by value. Both recordsets are module-level state that must already be
' open, on tables that hold every field named here. After the call, the source cursor sits past
' its last copied row.
Imports VB = Microsoft.VisualBasic
Imports VBpp = Microsoft.VisualBasic.PowerPacks
Imports System.IO

Imports Microsoft.Win32
Imports DAO


Partial Module hstatsumm
#Region " This Module is Broken into Two Parts, a Partial Module for each File 6 and File 8 "

    ''' <summary>
    ''' Clears hstatsumm6 and refills it from hstatsumm_temp. A column that is not named in an
    ''' assignment below gets no value from the source, so a new column added to both tables is not
    ''' carried across until a matching assignment line exists.
    ''' </summary>
    Private Sub numfile6()
        ' recno fixes the number of deletions at the count seen before any row is removed.
        Dim recno, i As Integer

        ' An empty target skips straight to the copy, because the moves below raise an error on a
        ' recordset with no first or last record.
        If hstatsumm6.RecordCount > 0 Then
            hstatsumm6.MoveFirst()
            ' Moving to the last record makes DAO populate the full record count. For a dynaset or
            ' snapshot, RecordCount otherwise reflects only the rows visited so far.
            hstatsumm6.MoveLast()
            recno = hstatsumm6.RecordCount
            For i = 1 To recno
                ' After Delete the current position is on a removed row, so each pass moves back
                ' to the first remaining row before deleting it. With 3 rows, recno is 3 and three
                ' passes leave the table empty.
                hstatsumm6.MoveFirst()
                hstatsumm6.Delete()
            Next
            hstatsumm_temp.MoveFirst()
        End If

        ' write output to table hstatsumm6
        hstatsumm_temp.MoveFirst()
        ' The loop runs once per source row, as counted by RecordCount at this moment. Each pass
        ' copies the row under the source cursor, so 5 source rows give 5 new target rows, added
        ' in the order the cursor visits them.
        For i = 1 To hstatsumm_temp.RecordCount
            ' AddNew opens an edit buffer for a new target row. Nothing is written to the table
            ' until Update below, so the assignments may come in any order.
            hstatsumm6.AddNew()
            ' Each field is copied by name through Value, so both recordsets must contain every
            ' column named here. A Null in the source is passed on as Null.
            hstatsumm6("uniform_dist").Value = hstatsumm_temp("uniform_dist").Value
            hstatsumm6("perfect_dist").Value = hstatsumm_temp("perfect_dist").Value
            hstatsumm6("max_search").Value = hstatsumm_temp("max_search").Value
            hstatsumm6("startval1").Value = hstatsumm_temp("startval1").Value
            hstatsumm6("startval2").Value = hstatsumm_temp("startval2").Value
            hstatsumm6("startval3").Value = hstatsumm_temp("startval3").Value
            hstatsumm6("startval4").Value = hstatsumm_temp("startval4").Value
            hstatsumm6("startval5").Value = hstatsumm_temp("startval5").Value
            hstatsumm6("startval6").Value = hstatsumm_temp("startval6").Value
            hstatsumm6("startval7").Value = hstatsumm_temp("startval7").Value
            hstatsumm6("startval8").Value = hstatsumm_temp("startval8").Value
            hstatsumm6("startval9").Value = hstatsumm_temp("startval9").Value
            hstatsumm6("startval10").Value = hstatsumm_temp("startval10").Value
            hstatsumm6("startval11").Value = hstatsumm_temp("startval11").Value
            hstatsumm6("startval12").Value = hstatsumm_temp("startval12").Value
            hstatsumm6("startval13").Value = hstatsumm_temp("startval13").Value
            hstatsumm6("startval14").Value = hstatsumm_temp("startval14").Value
            ' The criterion is followed by parameter blocks in groups of three per term:
            ' par_value, std_err and t_val.
            hstatsumm6("final_criterion").Value = hstatsumm_temp("final_criterion").Value
            hstatsumm6("alpha_par_value").Value = hstatsumm_temp("alpha_par_value").Value
            hstatsumm6("alpha_std_err").Value = hstatsumm_temp("alpha_std_err").Value
            hstatsumm6("alpha_t_val").Value = hstatsumm_temp("alpha_t_val").Value
            hstatsumm6("beta_par_value").Value = hstatsumm_temp("beta_par_value").Value
            hstatsumm6("beta_std_err").Value = hstatsumm_temp("beta_std_err").Value
            hstatsumm6("beta_t_val").Value = hstatsumm_temp("beta_t_val").Value
            hstatsumm6("vacdev_par_value").Value = hstatsumm_temp("vacdev_par_value").Value
            hstatsumm6("vacdev_std_err").Value = hstatsumm_temp("vacdev_std_err").Value
            hstatsumm6("vacdev_t_val").Value = hstatsumm_temp("vacdev_t_val").Value
            hstatsumm6("perdev_par_value").Value = hstatsumm_temp("perdev_par_value").Value
            hstatsumm6("perdev_std_err").Value = hstatsumm_temp("perdev_std_err").Value
            hstatsumm6("perdev_t_val").Value = hstatsumm_temp("perdev_t_val").Value
            hstatsumm6("reslnd_par_value").Value = hstatsumm_temp("reslnd_par_value").Value
            hstatsumm6("reslnd_std_err").Value = hstatsumm_temp("reslnd_std_err").Value
            hstatsumm6("reslnd_t_val").Value = hstatsumm_temp("reslnd_t_val").Value
            hstatsumm6("hh1_par_value").Value = hstatsumm_temp("hh1_par_value").Value
            hstatsumm6("hh1_std_err").Value = hstatsumm_temp("hh1_std_err").Value
            hstatsumm6("hh1_t_val").Value = hstatsumm_temp("hh1_t_val").Value
            hstatsumm6("hh2_par_value").Value = hstatsumm_temp("hh2_par_value").Value
            hstatsumm6("hh2_std_err").Value = hstatsumm_temp("hh2_std_err").Value
            hstatsumm6("hh2_t_val").Value = hstatsumm_temp("hh2_t_val").Value
            hstatsumm6("hh3_par_value").Value = hstatsumm_temp("hh3_par_value").Value
            hstatsumm6("hh3_std_err").Value = hstatsumm_temp("hh3_std_err").Value
            hstatsumm6("hh3_t_val").Value = hstatsumm_temp("hh3_t_val").Value
            hstatsumm6("hh4_par_value").Value = hstatsumm_temp("hh4_par_value").Value
            hstatsumm6("hh4_std_err").Value = hstatsumm_temp("hh4_std_err").Value
            hstatsumm6("hh4_t_val").Value = hstatsumm_temp("hh4_t_val").Value
            hstatsumm6("hh5_par_value").Value = hstatsumm_temp("hh5_par_value").Value
            hstatsumm6("hh5_std_err").Value = hstatsumm_temp("hh5_std_err").Value
            hstatsumm6("hh5_t_val").Value = hstatsumm_temp("hh5_t_val").Value
            hstatsumm6("hh6_par_value").Value = hstatsumm_temp("hh6_par_value").Value
            hstatsumm6("hh6_std_err").Value = hstatsumm_temp("hh6_std_err").Value
            hstatsumm6("hh6_t_val").Value = hstatsumm_temp("hh6_t_val").Value
            hstatsumm6("hh7_par_value").Value = hstatsumm_temp("hh7_par_value").Value
            hstatsumm6("hh7_std_err").Value = hstatsumm_temp("hh7_std_err").Value
            hstatsumm6("hh7_t_val").Value = hstatsumm_temp("hh7_t_val").Value
            hstatsumm6("hh8_par_value").Value = hstatsumm_temp("hh8_par_value").Value
            hstatsumm6("hh8_std_err").Value = hstatsumm_temp("hh8_std_err").Value
            hstatsumm6("hh8_t_val").Value = hstatsumm_temp("hh8_t_val").Value
            ' Fit and likelihood summaries come next, then elasticity pairs of avg_elas and
            ' std_dev for each term.
            hstatsumm6("r_squared").Value = hstatsumm_temp("r_squared").Value
            hstatsumm6("bw_likelihood").Value = hstatsumm_temp("bw_likelihood").Value
            hstatsumm6("imp_avg_elas").Value = hstatsumm_temp("imp_avg_elas").Value
            hstatsumm6("imp_std_dev").Value = hstatsumm_temp("imp_std_dev").Value
            hstatsumm6("vacdev_avg_elas").Value = hstatsumm_temp("vacdev_avg_elas").Value
            hstatsumm6("vacdev_std_dev").Value = hstatsumm_temp("vacdev_std_dev").Value
            hstatsumm6("perdev_avg_elas").Value = hstatsumm_temp("perdev_avg_elas").Value
            hstatsumm6("perdev_std_dev").Value = hstatsumm_temp("perdev_std_dev").Value
            hstatsumm6("reslnd_avg_elas").Value = hstatsumm_temp("reslnd_avg_elas").Value
            hstatsumm6("reslnd_std_dev").Value = hstatsumm_temp("reslnd_std_dev").Value
            hstatsumm6("hh1_avg_elas").Value = hstatsumm_temp("hh1_avg_elas").Value
            hstatsumm6("hh1_std_dev").Value = hstatsumm_temp("hh1_std_dev").Value
            ' In some hh pairs std_dev is assigned before avg_elas. The row is written only at
            ' Update, so this order has no effect on the stored record.
            hstatsumm6("hh2_std_dev").Value = hstatsumm_temp("hh2_std_dev").Value
            hstatsumm6("hh2_avg_elas").Value = hstatsumm_temp("hh2_avg_elas").Value
            hstatsumm6("hh3_avg_elas").Value = hstatsumm_temp("hh3_avg_elas").Value
            hstatsumm6("hh3_std_dev").Value = hstatsumm_temp("hh3_std_dev").Value
            hstatsumm6("hh4_std_dev").Value = hstatsumm_temp("hh4_std_dev").Value
            hstatsumm6("hh4_avg_elas").Value = hstatsumm_temp("hh4_avg_elas").Value
            hstatsumm6("hh5_std_dev").Value = hstatsumm_temp("hh5_std_dev").Value
            hstatsumm6("hh5_avg_elas").Value = hstatsumm_temp("hh5_avg_elas").Value
            hstatsumm6("hh6_std_dev").Value = hstatsumm_temp("hh6_std_dev").Value
            hstatsumm6("hh6_avg_elas").Value = hstatsumm_temp("hh6_avg_elas").Value
            hstatsumm6("hh7_std_dev").Value = hstatsumm_temp("hh7_std_dev").Value
            hstatsumm6("hh7_avg_elas").Value = hstatsumm_temp("hh7_avg_elas").Value
            hstatsumm6("hh8_std_dev").Value = hstatsumm_temp("hh8_std_dev").Value
            hstatsumm6("hh8_avg_elas").Value = hstatsumm_temp("hh8_avg_elas").Value
            hstatsumm6("lambda_avg_elas").Value = hstatsumm_temp("lambda_avg_elas").Value
            hstatsumm6("lambda_std_dev").Value = hstatsumm_temp("lambda_std_dev").Value

            ' The percentage-error summaries that follow are single values per run, not per-term
            ' groups.
            hstatsumm6("abs_pct_err").Value = hstatsumm_temp("abs_pct_err").Value

            hstatsumm6("mape_largest").Value = hstatsumm_temp("mape_largest").Value

            hstatsumm6("mape_smallest").Value = hstatsumm_temp("mape_smallest").Value
            hstatsumm6("marmo").Value = hstatsumm_temp("marmo").Value
            hstatsumm6("mape_region_smallest").Value = hstatsumm_temp("mape_region_smallest").Value
            hstatsumm6("mape_region_largest").Value = hstatsumm_temp("mape_region_largest").Value
            ' The lambda estimate triple is copied here, after the error summaries, rather than
            ' with the other parameter triples. Its place in the list does not change the saved
            ' row.
            hstatsumm6("lambda_par_value").Value = hstatsumm_temp("lambda_par_value").Value
            hstatsumm6("lambda_std_err").Value = hstatsumm_temp("lambda_std_err").Value
            hstatsumm6("lambda_t_val").Value = hstatsumm_temp("lambda_t_val").Value

            ' Update commits the buffered row to hstatsumm6. Without it the buffer is never saved
            ' and is dropped by the next AddNew.
            hstatsumm6.Update()
            ' Advancing the source cursor after the save puts the next pass on the next row. After
            ' the final pass the source sits at EOF.
            hstatsumm_temp.MoveNext()
        Next i
    End Sub
#End Region

End Module
