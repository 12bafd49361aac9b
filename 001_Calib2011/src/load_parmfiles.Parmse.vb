' Loads a calibration parameter set from the fixed-width text file parms.txt into one of eight
' parameter tables. Up to 801 lines are read into memory. The shared staging recordset parmse_temp
' is emptied and refilled with one record per line. The staged records are then copied into
' whichever of parmse1 to parmse8 numfile picks, after that table is emptied. The recordsets and
' app_path are module-level state that must be ready before the call, and the function returns
' True on success or False after any runtime error.
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.DataSourcesFile
Imports ESRI.ArcGIS.Catalog
Imports System.Type
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.GeoDatabaseUI
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.Display
Imports ESRI.ArcGIS.GeoAnalyst
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.DataSourcesRaster
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Math

Partial Module load_parmfiles


    ''' <summary>
    ''' numfile picks the destination table: 1 to 8 select parmse1 to parmse8. Any other value still
    ''' refreshes parmse_temp but copies nothing, and the function still returns True. The argument
    ''' is passed ByRef but is never changed here.
    ''' </summary>
    Public Function load_parmse(ByRef numfile As Short) As Boolean
        ' //================================================================================================================================
        ' // This function reads the p_arameter se_t_ file and assigns parameter values to the appropriate fields in table PARMSE.DBF.
        ' //================================================================================================================================

        Dim file_num As Integer, row As Integer, col_num As Integer, length As Short  ' // counters and working variables
        ' Slots 1 to 801 of buffer hold file lines and slots 1 to 5 of array_value hold one line's
        ' columns; slot 0 of each is not used.
        Dim buffer(801) As String, array_value(100) As String  ' // character arrays
        Dim line_count As Integer, rec_count As Integer  ' // loop counters
        Dim param_file(801, 5) As String  ' // character array

        ' Any runtime error below jumps to error_trap. That covers a missing file or a value a
        ' destination field cannot accept. Changes already made to the tables by then are left as
        ' they are.
        On Error GoTo error_trap

        ' FreeFile hands out an unused file number so this read does not clash with another open
        ' file.
        file_num = FreeFile()
        FileOpen(file_num, app_path & "\TELUM_SYS\CALIB\parms.txt", OpenMode.Input)


        ' Rows are counted from 1 to match the buffer slots.
        row = 1
        While EOF(file_num) = False
            ' The read stops at 801 lines so buffer(row) stays in bounds; any lines after the
            ' 801st are ignored.
            If row = 802 Then Exit While

            buffer(row) = LineInput(file_num)
            row = row + 1
        End While

        FileClose(file_num)

        ' row ends one past the last line read, so a 3-line file leaves line_count = 4 and the
        ' parse loop runs rows 1 to 3.
        line_count = row

        Dim rec_count_parms_temp As Integer

        ' The staging table is emptied first so that it holds only this file's records when it is
        ' copied later.
        If parmse_temp.RecordCount = 0 Then
            rec_count_parms_temp = 0
        ElseIf parmse_temp.RecordCount > 0 Then
            ' The cursor moves to the last record before the count is taken. Then the first record
            ' is deleted once per counted record, returning to the first each time.
            parmse_temp.MoveLast()
            rec_count_parms_temp = parmse_temp.RecordCount
            For rec_count = 1 To rec_count_parms_temp
                parmse_temp.MoveFirst()
                parmse_temp.Delete()
            Next rec_count
         End If

        ' // Parse out individual parameter values from the variable BUFFER------------------------
        For row = 1 To line_count - 1
            ' A blank line ends parsing, so nothing after the first empty line is loaded, even if
            ' more lines follow it.
            If buffer(row) = "" Then Exit For
            ' Each line holds five columns, each 8 characters wide, starting at positions 1, 9,
            ' 17, 25 and 33. For example, a line starting "  0.5000  1.2000" gives "0.5000" for
            ' column 1 and "1.2000" for column 2 after Trim. Mid returns an empty string when the
            ' start is past the end of a short line, so missing trailing columns become "".
            For col_num = 1 To 5
                length = Len(buffer(row))
                If col_num = 1 Then
                    array_value(col_num) = Trim(Mid(buffer(row), 1, 8))
                ElseIf col_num = 2 Then
                    array_value(col_num) = Trim(Mid(buffer(row), 9, 8))
                ElseIf col_num = 3 Then
                    array_value(col_num) = Trim(Mid(buffer(row), 17, 8))
                ElseIf col_num = 4 Then
                    array_value(col_num) = Trim(Mid(buffer(row), 25, 8))
                ElseIf col_num = 5 Then
                    array_value(col_num) = Trim(Mid(buffer(row), 33, 8))
                End If
            Next col_num

            ' Each parsed line becomes one staging record whose ID is always 1. The column text is
            ' assigned as strings, so the destination fields do any conversion, and text they
            ' reject raises an error that reaches error_trap.
            parmse_temp.AddNew()
            parmse_temp.Fields("ID").Value = 1
            parmse_temp.Fields("Alpha").Value = array_value(1)
            parmse_temp.Fields("Beta").Value = array_value(2)
            parmse_temp.Fields("Emp").Value = array_value(3)
            parmse_temp.Fields("Land").Value = array_value(4)
            parmse_temp.Fields("Lambda").Value = array_value(5)
            parmse_temp.Update()

        Next row

        ' Every branch below does the same replace: empty the chosen table, then copy the six
        ' fields of each staged record into it in staging order.
        If numfile = 1 Then
            Dim rec_count_parmse1 As Integer
            ' Same delete pattern as for the staging table: count after MoveLast, then delete the
            ' first record that many times.
            If parmse1.RecordCount > 0 Then
                parmse1.MoveFirst()
                parmse1.MoveLast()
                rec_count_parmse1 = parmse1.RecordCount
                For rec_count = 1 To rec_count_parmse1
                    parmse1.MoveFirst()
                    parmse1.Delete()
                Next rec_count
                parmse_temp.MoveFirst()
            End If
            ' The staging table is rewound before copying, because the parsing loop or the deletes
            ' left its cursor elsewhere.
            parmse_temp.MoveFirst()
            ' The loop count comes from parmse_temp.RecordCount, and MoveNext advances the source
            ' by one record for each new destination record.
            For rec_count = 1 To parmse_temp.RecordCount
                parmse1.AddNew()
                parmse1.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse1.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse1.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse1.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse1.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse1.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse1.Update()
                parmse_temp.MoveNext()
            Next rec_count

        ElseIf numfile = 2 Then
            Dim rec_count_parmse2 As Integer
            ' Same replace as the numfile = 1 branch, with parmse2 as the destination.
            If parmse2.RecordCount > 0 Then
                parmse2.MoveFirst()
                parmse2.MoveLast()
                rec_count_parmse2 = parmse2.RecordCount
                For rec_count = 1 To rec_count_parmse2
                    parmse2.MoveFirst()
                    parmse2.Delete()
                Next rec_count
                parmse_temp.MoveFirst()
            End If
            parmse_temp.MoveFirst()
            For rec_count = 1 To parmse_temp.RecordCount
                parmse2.AddNew()
                parmse2.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse2.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse2.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse2.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse2.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse2.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse2.Update()
                parmse_temp.MoveNext()
            Next rec_count

        ElseIf numfile = 3 Then
            Dim rec_count_parmse3 As Integer
            ' Same replace as the numfile = 1 branch, with parmse3 as the destination.
            If parmse3.RecordCount > 0 Then
                parmse3.MoveFirst()
                parmse3.MoveLast()
                rec_count_parmse3 = parmse3.RecordCount
                For rec_count = 1 To rec_count_parmse3
                    parmse3.MoveFirst()
                    parmse3.Delete()
                Next rec_count
                parmse_temp.MoveFirst()
            End If
            parmse_temp.MoveFirst()
            For rec_count = 1 To parmse_temp.RecordCount
                parmse3.AddNew()
                parmse3.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse3.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse3.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse3.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse3.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse3.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse3.Update()
                parmse_temp.MoveNext()
            Next rec_count

        ElseIf numfile = 4 Then
            Dim rec_count_parmse4 As Integer
            ' Same replace as the numfile = 1 branch, with parmse4 as the destination.
            If parmse4.RecordCount > 0 Then
                parmse4.MoveFirst()
                parmse4.MoveLast()
                rec_count_parmse4 = parmse4.RecordCount
                For rec_count = 1 To rec_count_parmse4
                    parmse4.MoveFirst()
                    parmse4.Delete()
                Next rec_count
                parmse_temp.MoveFirst()
            End If
            parmse_temp.MoveFirst()
            For rec_count = 1 To parmse_temp.RecordCount
                parmse4.AddNew()
                parmse4.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse4.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse4.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse4.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse4.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse4.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse4.Update()
                parmse_temp.MoveNext()
            Next rec_count

        ElseIf numfile = 5 Then
            Dim rec_count_parmse5 As Integer
            ' Same replace as the numfile = 1 branch, with parmse5 as the destination.
            If parmse5.RecordCount > 0 Then
                parmse5.MoveFirst()
                parmse5.MoveLast()
                rec_count_parmse5 = parmse5.RecordCount
                For rec_count = 1 To rec_count_parmse5
                    parmse5.MoveFirst()
                    parmse5.Delete()
                Next rec_count
                parmse_temp.MoveFirst()
            End If
            parmse_temp.MoveFirst()
            For rec_count = 1 To parmse_temp.RecordCount
                parmse5.AddNew()
                parmse5.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse5.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse5.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse5.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse5.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse5.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse5.Update()
                parmse_temp.MoveNext()
            Next rec_count

        ElseIf numfile = 6 Then
            Dim rec_count_parmse6 As Integer
            ' Same replace as the numfile = 1 branch, with parmse6 as the destination.
            If parmse6.RecordCount > 0 Then
                parmse6.MoveFirst()
                parmse6.MoveLast()
                rec_count_parmse6 = parmse6.RecordCount
                For rec_count = 1 To rec_count_parmse6
                    parmse6.MoveFirst()
                    parmse6.Delete()
                Next rec_count
                parmse_temp.MoveFirst()
            End If
            parmse_temp.MoveFirst()
            For rec_count = 1 To parmse_temp.RecordCount
                parmse6.AddNew()
                parmse6.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse6.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse6.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse6.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse6.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse6.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse6.Update()
                parmse_temp.MoveNext()
            Next rec_count

        ElseIf numfile = 7 Then
            Dim rec_count_parmse7 As Integer
            ' Empties parmse7 before the staged records are copied into it.
            If parmse7.RecordCount > 0 Then
                parmse7.MoveFirst()
                parmse7.MoveLast()
                rec_count_parmse7 = parmse7.RecordCount
                For rec_count = 1 To rec_count_parmse7
                    parmse7.MoveFirst()
                    parmse7.Delete()
                Next rec_count
                drmres_temp.MoveFirst()
            End If
            ' The copy into parmse7 starts from the first staged record.
            parmse_temp.MoveFirst()
            For rec_count = 1 To parmse_temp.RecordCount
                parmse7.AddNew()
                parmse7.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse7.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse7.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse7.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse7.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse7.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse7.Update()
                parmse_temp.MoveNext()
            Next rec_count

        ElseIf numfile = 8 Then
            Dim rec_count_parmse8 As Integer
            ' Empties parmse8 before the staged records are copied into it.
            If parmse8.RecordCount > 0 Then
                parmse8.MoveFirst()
                parmse8.MoveLast()
                rec_count_parmse8 = parmse8.RecordCount
                For rec_count = 1 To rec_count_parmse8
                    parmse8.MoveFirst()
                    parmse8.Delete()
                Next rec_count
                drmres_temp.MoveFirst()
            End If
            ' The copy into parmse8 starts from the first staged record.
            parmse_temp.MoveFirst()
            For rec_count = 1 To parmse_temp.RecordCount
                parmse8.AddNew()
                parmse8.Fields("ID").Value = parmse_temp.Fields("ID").Value
                parmse8.Fields("Alpha").Value = parmse_temp.Fields("Alpha").Value
                parmse8.Fields("Beta").Value = parmse_temp.Fields("Beta").Value
                parmse8.Fields("Emp").Value = parmse_temp.Fields("Emp").Value
                parmse8.Fields("Land").Value = parmse_temp.Fields("Land").Value
                parmse8.Fields("Lambda").Value = parmse_temp.Fields("Lambda").Value
                parmse8.Update()
                parmse_temp.MoveNext()
            Next rec_count
        End If

        ' Assigning to the function name sets the return value. Exit Function then keeps control
        ' from falling through into error_trap.
        load_parmse = True
        Exit Function

error_trap:
        ' The input file is closed here only when a file number was taken before the error.
        If file_num > 0 Then FileClose(file_num)
        ' The user is told to restart Calibration, and the False result tells the caller the load
        ' did not finish.
        MsgBox("TELUM has experienced an error. Please exit and restart Calibration.", , "TELUM")
        Return False

    End Function

End Module
