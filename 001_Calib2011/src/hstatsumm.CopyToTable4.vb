' Replaces every row of the hstatsumm4 recordset with a row-for-row copy of the hstatsumm_temp
' recordset, both of which are shared members of modCalib. numfile4 works in two passes. The first
' pass empties hstatsumm4 by repeatedly deleting its first row. The second pass rewinds
' hstatsumm_temp, walks it once, and for each row adds a new hstatsumm4 row, copies a fixed list
' of named fields into it and commits it. The delete pass must finish before copying starts, or
' freshly copied rows would be removed along with the old ones.
Imports System.Math

Partial Module hstatsumm
    ''' <summary>
    ''' Takes no arguments and returns nothing, so it acts only through the two modCalib recordsets
    ''' and leaves their cursor positions changed for whatever code runs next.
    ''' </summary>
    Private Sub numfile4()

        ' Holds the row count read once before any deletion, so the delete loop's bound does not
        ' depend on RecordCount, which shrinks as rows go.
        Dim numrec4 As Integer
        Dim a As Integer


        ' The clear-out runs only when hstatsumm4 already has rows, so an empty target skips
        ' straight to the copy pass.
        If modCalib.hstatsumm4.RecordCount > 0 Then
            modCalib.hstatsumm4.MoveFirst()
            ' Moving to the last row before reading RecordCount makes the count cover the whole
            ' recordset, because a DAO recordset's RecordCount reflects only the rows visited so
            ' far.
            modCalib.hstatsumm4.MoveLast(0)
            numrec4 = modCalib.hstatsumm4.RecordCount

            ' Each pass removes the current first row, so with 3 rows the loop deletes rows one,
            ' two and three in turn and leaves hstatsumm4 empty.
            For a = 1 To numrec4
                ' Repositioning on every pass is needed because after Delete the deleted row stays
                ' current and cannot be deleted again; the next surviving row becomes the new
                ' first row.
                modCalib.hstatsumm4.MoveFirst()
                modCalib.hstatsumm4.Delete()
            Next

            modCalib.hstatsumm_temp.MoveFirst()

        End If
        ' Rewinds the source to its first row on both paths, so the copy always starts from the
        ' top, whether or not anything was deleted.
        modCalib.hstatsumm_temp.MoveFirst()

        ' One new hstatsumm4 row is added per source row. The bound is read once when the loop
        ' starts, so a source of 5 rows gives exactly 5 added rows.
        For a = 1 To modCalib.hstatsumm_temp.RecordCount
            ' AddNew opens a pending row; none of the assignments below are stored until Update
            ' runs at the end of this pass.
            modCalib.hstatsumm4.AddNew()

          
            ' Fields are matched by name, so column order in either table does not matter, but
            ' each name must exist in both recordsets for the copy to succeed.
            modCalib.hstatsumm4.Fields("uniform_dist").Value = modCalib.hstatsumm_temp.Fields("uniform_dist").Value
            modCalib.hstatsumm4.Fields("perfect_dist").Value = modCalib.hstatsumm_temp.Fields("perfect_dist").Value
            'TO ALLOW USER TO CHOOSE MAXIMUM SEARCH DIST
            modCalib.hstatsumm4.Fields("max_search").Value = modCalib.hstatsumm_temp.Fields("max_search").Value

            ' The fourteen startval fields are copied individually, startval1 through startval14,
            ' with no transformation.
            modCalib.hstatsumm4.Fields("startval1").Value = modCalib.hstatsumm_temp.Fields("startval1").Value
            modCalib.hstatsumm4.Fields("startval2").Value = modCalib.hstatsumm_temp.Fields("startval2").Value
            modCalib.hstatsumm4.Fields("startval3").Value = modCalib.hstatsumm_temp.Fields("startval3").Value
            modCalib.hstatsumm4.Fields("startval4").Value = modCalib.hstatsumm_temp.Fields("startval4").Value
            modCalib.hstatsumm4.Fields("startval5").Value = modCalib.hstatsumm_temp.Fields("startval5").Value
            modCalib.hstatsumm4.Fields("startval6").Value = modCalib.hstatsumm_temp.Fields("startval6").Value
            modCalib.hstatsumm4.Fields("startval7").Value = modCalib.hstatsumm_temp.Fields("startval7").Value
            modCalib.hstatsumm4.Fields("startval8").Value = modCalib.hstatsumm_temp.Fields("startval8").Value
            modCalib.hstatsumm4.Fields("startval9").Value = modCalib.hstatsumm_temp.Fields("startval9").Value
            modCalib.hstatsumm4.Fields("startval10").Value = modCalib.hstatsumm_temp.Fields("startval10").Value
            modCalib.hstatsumm4.Fields("startval11").Value = modCalib.hstatsumm_temp.Fields("startval11").Value
            modCalib.hstatsumm4.Fields("startval12").Value = modCalib.hstatsumm_temp.Fields("startval12").Value
            modCalib.hstatsumm4.Fields("startval13").Value = modCalib.hstatsumm_temp.Fields("startval13").Value
            modCalib.hstatsumm4.Fields("startval14").Value = modCalib.hstatsumm_temp.Fields("startval14").Value
          
            ' From here on each value is copied unchanged; nothing is recomputed or validated
            ' during the copy.
            modCalib.hstatsumm4.Fields("final_criterion").Value = modCalib.hstatsumm_temp.Fields("final_criterion").Value
            modCalib.hstatsumm4.Fields("alpha_par_value").Value = modCalib.hstatsumm_temp.Fields("alpha_par_value").Value
       
            ' Each named parameter is carried as a group of three fields (par_value, std_err,
            ' t_val), and every group is copied whole.
            modCalib.hstatsumm4.Fields("alpha_std_err").Value = modCalib.hstatsumm_temp.Fields("alpha_std_err").Value
            modCalib.hstatsumm4.Fields("alpha_t_val").Value = modCalib.hstatsumm_temp.Fields("alpha_t_val").Value
            modCalib.hstatsumm4.Fields("beta_par_value").Value = modCalib.hstatsumm_temp.Fields("beta_par_value").Value
            modCalib.hstatsumm4.Fields("beta_std_err").Value = modCalib.hstatsumm_temp.Fields("beta_std_err").Value
            modCalib.hstatsumm4.Fields("beta_t_val").Value = modCalib.hstatsumm_temp.Fields("beta_t_val").Value
            modCalib.hstatsumm4.Fields("vacdev_par_value").Value = modCalib.hstatsumm_temp.Fields("vacdev_par_value").Value
            modCalib.hstatsumm4.Fields("vacdev_std_err").Value = modCalib.hstatsumm_temp.Fields("vacdev_std_err").Value
            modCalib.hstatsumm4.Fields("vacdev_t_val").Value = modCalib.hstatsumm_temp.Fields("vacdev_t_val").Value
      
            modCalib.hstatsumm4.Fields("perdev_par_value").Value = modCalib.hstatsumm_temp.Fields("perdev_par_value").Value
            modCalib.hstatsumm4.Fields("perdev_std_err").Value = modCalib.hstatsumm_temp.Fields("perdev_std_err").Value
            modCalib.hstatsumm4.Fields("perdev_t_val").Value = modCalib.hstatsumm_temp.Fields("perdev_t_val").Value
            modCalib.hstatsumm4.Fields("reslnd_par_value").Value = modCalib.hstatsumm_temp.Fields("reslnd_par_value").Value
            modCalib.hstatsumm4.Fields("reslnd_std_err").Value = modCalib.hstatsumm_temp.Fields("reslnd_std_err").Value
            modCalib.hstatsumm4.Fields("reslnd_t_val").Value = modCalib.hstatsumm_temp.Fields("reslnd_t_val").Value
            ' The hh1 through hh8 groups follow the same three-field pattern, one group per index.
            modCalib.hstatsumm4.Fields("hh1_par_value").Value = modCalib.hstatsumm_temp.Fields("hh1_par_value").Value
            modCalib.hstatsumm4.Fields("hh1_std_err").Value = modCalib.hstatsumm_temp.Fields("hh1_std_err").Value
            modCalib.hstatsumm4.Fields("hh1_t_val").Value = modCalib.hstatsumm_temp.Fields("hh1_t_val").Value
            modCalib.hstatsumm4.Fields("hh2_par_value").Value = modCalib.hstatsumm_temp.Fields("hh2_par_value").Value
            modCalib.hstatsumm4.Fields("hh2_std_err").Value = modCalib.hstatsumm_temp.Fields("hh2_std_err").Value
            modCalib.hstatsumm4.Fields("hh2_t_val").Value = modCalib.hstatsumm_temp.Fields("hh2_t_val").Value
            modCalib.hstatsumm4.Fields("hh3_par_value").Value = modCalib.hstatsumm_temp.Fields("hh3_par_value").Value
            modCalib.hstatsumm4.Fields("hh3_std_err").Value = modCalib.hstatsumm_temp.Fields("hh3_std_err").Value
            modCalib.hstatsumm4.Fields("hh3_t_val").Value = modCalib.hstatsumm_temp.Fields("hh3_t_val").Value
            modCalib.hstatsumm4.Fields("hh4_par_value").Value = modCalib.hstatsumm_temp.Fields("hh4_par_value").Value
            modCalib.hstatsumm4.Fields("hh4_std_err").Value = modCalib.hstatsumm_temp.Fields("hh4_std_err").Value
            modCalib.hstatsumm4.Fields("hh4_t_val").Value = modCalib.hstatsumm_temp.Fields("hh4_t_val").Value
            modCalib.hstatsumm4.Fields("hh5_par_value").Value = modCalib.hstatsumm_temp.Fields("hh5_par_value").Value
            modCalib.hstatsumm4.Fields("hh5_std_err").Value = modCalib.hstatsumm_temp.Fields("hh5_std_err").Value
            modCalib.hstatsumm4.Fields("hh5_t_val").Value = modCalib.hstatsumm_temp.Fields("hh5_t_val").Value
            modCalib.hstatsumm4.Fields("hh6_par_value").Value = modCalib.hstatsumm_temp.Fields("hh6_par_value").Value
            modCalib.hstatsumm4.Fields("hh6_std_err").Value = modCalib.hstatsumm_temp.Fields("hh6_std_err").Value
            modCalib.hstatsumm4.Fields("hh6_t_val").Value = modCalib.hstatsumm_temp.Fields("hh6_t_val").Value
            modCalib.hstatsumm4.Fields("hh7_par_value").Value = modCalib.hstatsumm_temp.Fields("hh7_par_value").Value
            modCalib.hstatsumm4.Fields("hh7_std_err").Value = modCalib.hstatsumm_temp.Fields("hh7_std_err").Value
            modCalib.hstatsumm4.Fields("hh7_t_val").Value = modCalib.hstatsumm_temp.Fields("hh7_t_val").Value
            modCalib.hstatsumm4.Fields("hh8_par_value").Value = modCalib.hstatsumm_temp.Fields("hh8_par_value").Value
            modCalib.hstatsumm4.Fields("hh8_std_err").Value = modCalib.hstatsumm_temp.Fields("hh8_std_err").Value
            modCalib.hstatsumm4.Fields("hh8_t_val").Value = modCalib.hstatsumm_temp.Fields("hh8_t_val").Value
            ' Single-valued result fields are copied on their own rather than as part of a group.
            modCalib.hstatsumm4.Fields("r_squared").Value = modCalib.hstatsumm_temp.Fields("r_squared").Value

            modCalib.hstatsumm4.Fields("bw_likelihood").Value = modCalib.hstatsumm_temp.Fields("bw_likelihood").Value

            ' The elasticity results come in pairs of avg_elas and std_dev for each name copied
            ' here.
            modCalib.hstatsumm4.Fields("imp_avg_elas").Value = modCalib.hstatsumm_temp.Fields("imp_avg_elas").Value
            modCalib.hstatsumm4.Fields("imp_std_dev").Value = modCalib.hstatsumm_temp.Fields("imp_std_dev").Value
            modCalib.hstatsumm4.Fields("vacdev_avg_elas").Value = modCalib.hstatsumm_temp.Fields("vacdev_avg_elas").Value
            modCalib.hstatsumm4.Fields("vacdev_std_dev").Value = modCalib.hstatsumm_temp.Fields("vacdev_std_dev").Value
            modCalib.hstatsumm4.Fields("perdev_avg_elas").Value = modCalib.hstatsumm_temp.Fields("perdev_avg_elas").Value
            modCalib.hstatsumm4.Fields("perdev_std_dev").Value = modCalib.hstatsumm_temp.Fields("perdev_std_dev").Value
            modCalib.hstatsumm4.Fields("reslnd_avg_elas").Value = modCalib.hstatsumm_temp.Fields("reslnd_avg_elas").Value
            modCalib.hstatsumm4.Fields("reslnd_std_dev").Value = modCalib.hstatsumm_temp.Fields("reslnd_std_dev").Value

            modCalib.hstatsumm4.Fields("hh1_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh1_avg_elas").Value
            modCalib.hstatsumm4.Fields("hh1_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh1_std_dev").Value
            ' The order within a pair varies from here on. This is harmless because every field is
            ' assigned before the single Update commits the row.
            modCalib.hstatsumm4.Fields("hh2_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh2_std_dev").Value
            modCalib.hstatsumm4.Fields("hh2_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh2_avg_elas").Value
            modCalib.hstatsumm4.Fields("hh3_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh3_avg_elas").Value
            modCalib.hstatsumm4.Fields("hh3_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh3_std_dev").Value
            modCalib.hstatsumm4.Fields("hh4_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh4_std_dev").Value
            modCalib.hstatsumm4.Fields("hh4_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh4_avg_elas").Value
            modCalib.hstatsumm4.Fields("hh5_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh5_std_dev").Value
            modCalib.hstatsumm4.Fields("hh5_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh5_avg_elas").Value
            modCalib.hstatsumm4.Fields("hh6_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh6_std_dev").Value
            modCalib.hstatsumm4.Fields("hh6_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh6_avg_elas").Value
            modCalib.hstatsumm4.Fields("hh7_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh7_std_dev").Value
            modCalib.hstatsumm4.Fields("hh7_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh7_avg_elas").Value
            modCalib.hstatsumm4.Fields("hh8_std_dev").Value = modCalib.hstatsumm_temp.Fields("hh8_std_dev").Value
            modCalib.hstatsumm4.Fields("hh8_avg_elas").Value = modCalib.hstatsumm_temp.Fields("hh8_avg_elas").Value
            modCalib.hstatsumm4.Fields("lambda_avg_elas").Value = modCalib.hstatsumm_temp.Fields("lambda_avg_elas").Value
            modCalib.hstatsumm4.Fields("lambda_std_dev").Value = modCalib.hstatsumm_temp.Fields("lambda_std_dev").Value

            ' These four fields are copied as single values, like the other single-valued results.
            modCalib.hstatsumm4.Fields("abs_pct_err").Value = modCalib.hstatsumm_temp.Fields("abs_pct_err").Value
            modCalib.hstatsumm4.Fields("mape_largest").Value = modCalib.hstatsumm_temp.Fields("mape_largest").Value
            modCalib.hstatsumm4.Fields("mape_smallest").Value = modCalib.hstatsumm_temp.Fields("mape_smallest").Value
            modCalib.hstatsumm4.Fields("marmo").Value = modCalib.hstatsumm_temp.Fields("marmo").Value
            
            ' The region fields sit alongside the other mape fields and are copied the same way.
            modCalib.hstatsumm4.Fields("mape_region_smallest").Value = modCalib.hstatsumm_temp.Fields("mape_region_smallest").Value
            modCalib.hstatsumm4.Fields("mape_region_largest").Value = modCalib.hstatsumm_temp.Fields("mape_region_largest").Value
            'ADDED LAMBDA FIELDS
            modCalib.hstatsumm4.Fields("lambda_par_value").Value = modCalib.hstatsumm_temp.Fields("lambda_par_value").Value
            ' These two fields, with lambda_par_value above, complete the lambda group of three,
            ' matching the layout of the other parameters.
            modCalib.hstatsumm4.Fields("lambda_std_err").Value = modCalib.hstatsumm_temp.Fields("lambda_std_err").Value
            modCalib.hstatsumm4.Fields("lambda_t_val").Value = modCalib.hstatsumm_temp.Fields("lambda_t_val").Value

            ' Commits the pending row built since AddNew; without this call the assignments would
            ' be discarded when the cursor moves on.
            modCalib.hstatsumm4.Update(1, False)
            ' Advances the source only after the target row is committed, so each source row is
            ' copied exactly once and in its original order.
            modCalib.hstatsumm_temp.MoveNext()
        Next
    End Sub

End Module
