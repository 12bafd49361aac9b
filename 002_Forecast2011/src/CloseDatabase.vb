' Shuts down the shared DAO databases and recordsets used by the forecast. closeDB closes each
' recordset still open on one database, then the database itself. releaseDBSource runs closeDB on
' four shared databases, then calls Close on each database and on each named shared recordset.
' Resume Next keeps objects that are already closed or never opened from stopping the sequence.
Imports DAO

Module CloseDatabase
    Public Function closeDB(ByRef toCloseDB As Database) As Boolean
        On Error Resume Next

        ' TypeName gives "Database" only for a DAO database object, so Nothing or any other value
        ' leaves without closing anything.
        If TypeName(toCloseDB) <> "Database" Then Exit Function

        If toCloseDB Is Nothing Then Exit Function
        Dim rs As Recordset
        Dim db As Database
        db = toCloseDB
        ' Recordsets holds the recordsets open on this database, and they are closed before the
        ' database.
        For Each rs In toCloseDB.Recordsets
            rs.Close()
        Next rs
        db.Close()
    End Function

    Public Sub releaseDBSource()
        ' With Resume Next, a Close on an object already closed by closeDB or never opened raises
        ' an ignored error, and the next line still runs.
        On Error Resume Next
        ' Each shared database is handed to closeDB first, and its own recordsets follow it in the
        ' list.
        closeDB(parameters)
        parameters.Close()
        calib_settings.Close()
        conv_matrix_output.Close()
        dcalib_switches.Close()
        dparm_A_values.Close()
        dparm_B_hhcat4.Close()
        dparm_B_hhcat5.Close()
        dparm_B_hhcat6.Close()
        dparm_B_hhcat7.Close()
        dparm_B_hhcat8.Close()
        ecalib_switches.Close()
        eparm_values.Close()
        closeDB(parmfiles)
        parmfiles.Close()
        emprese_temp.Close()
        emprese1.Close()
        emprese2.Close()
        emprese3.Close()
        emprese4.Close()
        emprese5.Close()
        emprese6.Close()
        emprese7.Close()
        emprese8.Close()
        parmse_temp.Close()
        parmse1.Close()
        parmse2.Close()
        parmse3.Close()
        parmse4.Close()
        parmse5.Close()
        parmse6.Close()
        parmse7.Close()
        parmse8.Close()
        drmres_temp.Close()
        drmres1.Close()
        drmres2.Close()
        drmres3.Close()
        drmres4.Close()
        drmres5.Close()
        drmres6.Close()
        drmres7.Close()
        drmres8.Close()
        parmsh_temp.Close()
        parmsh1.Close()
        parmsh2.Close()
        parmsh3.Close()
        parmsh4.Close()
        parmsh5.Close()
        parmsh6.Close()
        parmsh7.Close()
        parmsh8.Close()
        closeDB(bl_forecast_in)
        bl_forecast_in.Close()
        emp_atrmod.Close()
        reg_commuting.Close()
        REG_EMP_HH.Close()
        res_atrmod.Close()
        TELUM_EMP_CARD.Close()
        TELUM_RES_CARD.Close()
        UN_EMP.Close()
        PROJ.Close()
        REG_EMP.Close()
        CONV_MATRIX_tbl.Close()
        RUN_TYPE_tbl.Close()
        closeDB(bl_forecast_out)
        bl_forecast_out.Close()
        drmfcst1.Close()
        drmfcst2.Close()
        drmfcst3.Close()
        drmfcst4.Close()
        drmfcst5.Close()
        drmfcst6.Close()
        drmfcst7.Close()
        drmfcst8.Close()
        empfcst1.Close()
        empfcst2.Close()
        empfcst3.Close()
        empfcst4.Close()
        empfcst5.Close()
        empfcst6.Close()
        empfcst7.Close()
        empfcst8.Close()
    End Sub

End Module
