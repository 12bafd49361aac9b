' Loads a fixed-width text file of residual results into the staging recordset drmres_temp, then
' copies the staging rows into one of eight result recordsets chosen by numfile. Control runs in a
' fixed order: read up to 801 lines into an array, empty the staging recordset, cut each non-blank
' line into columns and add a staging row, then empty the chosen target and copy every staging row
' into it. The module-level recordsets and app_path are shared state, and drmres_temp must be open
' before the call. Any runtime error jumps to a handler that closes the file if it is still open,
' shows a message and returns False.
Option Strict Off
Option Explicit On
Imports System.Linq
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports DAO.DBEngine
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Microsoft.VisualBasic.Compatibility
Partial Module load_parmfiles
    ''' <summary>
    ''' Returns True once the copy finishes, or when numfile is outside 1 to 8, in which case
    ''' staging is refilled but no target is touched. numfile is passed ByRef but is only read.
    ''' </summary>
    Public Function load_drmres(ByRef numfile As Short) As Boolean
        On Error GoTo errhandler
        Dim i, j, k As Integer
        Dim e As Short
        Dim lf As Integer
        Dim records, numrecords As Integer
        Dim readin1(), readin2() As String
        ' Lines are stored from index 1, so indices 1 to 801 hold file lines and index 0 stays
        ' empty.
        ReDim readin1(801)
        ReDim readin2(100)
        Dim fld(,) As String

        ReDim fld(801, 5) 'Erase array
        ' lf also tells the error handler whether a file number is in use, so it must be set
        ' before FileOpen and reset after FileClose.
        lf = FreeFile()
        FileOpen(lf, app_path & "\TELUM_SYS\CALIB\drmres.txt", OpenMode.Input)
        i = 1

        Do Until EOF(lf) = True 'read text file into a VB array
            ' Reading stops after 801 lines, and any further lines in the file are ignored.
            If i = 802 Then 'maximum length of array
                Exit Do
            End If
            readin1(i) = LineInput(lf) 'load current records temporarily
            i = i + 1
        Loop
        ' The loop leaves i one past the last stored line: three lines give i = 4, so numrecords
        ' becomes 3, and an empty file gives numrecords 0.
        i = i - 1
        FileClose(lf)
        lf = 0
        numrecords = i

        'clear temp table from previous records
        If drmres_temp.RecordCount = 0 Then
            records = 0
        ElseIf drmres_temp.RecordCount > 0 Then
            ' DAO reports a full RecordCount only after moving to the last record, so the cursor
            ' is moved there before counting.
            drmres_temp.MoveLast()
            records = drmres_temp.RecordCount()
            ' The count is taken before deleting, and each pass deletes the current first record
            ' until the staging table is empty.
            For i = 1 To records
                drmres_temp.MoveFirst()
                drmres_temp.Delete()
            Next i
        End If

        'read in file
        For j = 1 To numrecords
            ' Blank lines jump to label 100, which is the Next j, so they add no staging row.
            If readin1(j) = "" Then GoTo 100

            For k = 1 To 5
                e = Len(readin1(j))
                If k = 1 Then
                    ' Columns are cut by Mid(start, length): field 1 is characters 1 to 5, field 2
                    ' is 6 to 19, field 3 is 21 to 36, field 4 is 38 to 52 and field 5 is 53 to
                    ' 67, so characters 20 and 37 are never read. A short line yields empty
                    ' strings for the fields it does not reach.
                    readin2(k) = Trim(Mid(readin1(j), 1, 5))
                ElseIf k = 2 Then
                    readin2(k) = Trim(Mid(readin1(j), 6, 14))
                ElseIf k = 3 Then
                    readin2(k) = Trim(Mid(readin1(j), 21, 16))
                ElseIf k = 4 Then
                    readin2(k) = Trim(Mid(readin1(j), 38, 15))
                ElseIf k = 5 Then
                    readin2(k) = Trim(Mid(readin1(j), 53, 15))
                End If
            Next k

            'load data into drmres_temp
            drmres_temp.AddNew()
            ' Every staging row gets ID 1, whatever the first column of the line holds.
            drmres_temp.Fields("ID").Value = 1
            ' The trimmed text is assigned as read, and any conversion to the field's type is left
            ' to the recordset.
            drmres_temp.Fields("Observed").Value = readin2(2)
            drmres_temp.Fields("Estimated").Value = readin2(3)
            drmres_temp.Fields("Residual").Value = readin2(4)
            drmres_temp.Fields("PctDifference").Value = readin2(5)
            ' In DAO, Update(1, 0) is a regular update with Force off, which saves the new record.
            drmres_temp.Update(1, 0)
100:    Next j

        ' Each numfile branch clears its target recordset the same way as staging, then copies the
        ' staging rows in order. Only the recordset differs between branches.
        If numfile = 1 Then
            If drmres1.RecordCount > 0 Then
                drmres1.MoveFirst()
                ' MoveFirst followed by MoveLast makes RecordCount cover the whole target before
                ' the delete loop uses it.
                drmres1.MoveLast()
                records = drmres1.RecordCount()
                For k = 1 To records
                    drmres1.MoveFirst()
                    drmres1.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            ' Staging must start at its first record, because the copy loop advances it with
            ' MoveNext once per target row.
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres1.AddNew()
                ' ID, Observed, Estimated, Residual and PctDifference are copied field by field,
                ' so the target keeps the staging values unchanged.
                drmres1.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres1.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres1.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres1.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres1.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres1.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        ElseIf numfile = 2 Then
            ' The same clear-and-copy is done into drmres2.
            If drmres2.RecordCount > 0 Then
                drmres2.MoveFirst()
                drmres2.MoveLast()
                records = drmres2.RecordCount()
                For k = 1 To records
                    drmres2.MoveFirst()
                    drmres2.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres2.AddNew()
                drmres2.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres2.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres2.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres2.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres2.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres2.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        ElseIf numfile = 3 Then
            ' The same clear-and-copy is done into drmres3.
            If drmres3.RecordCount > 0 Then
                drmres3.MoveFirst()
                drmres3.MoveLast()
                records = drmres3.RecordCount()
                For k = 1 To records
                    drmres3.MoveFirst()
                    drmres3.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres3.AddNew()
                drmres3.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres3.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres3.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres3.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres3.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres3.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        ElseIf numfile = 4 Then
            ' The same clear-and-copy is done into drmres4. Here RecordCount is read without
            ' parentheses, which gives the same property value.
            If drmres4.RecordCount > 0 Then
                drmres4.MoveFirst()
                drmres4.MoveLast()
                records = drmres4.RecordCount
                For k = 1 To records
                    drmres4.MoveFirst()
                    drmres4.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres4.AddNew()
                drmres4.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres4.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres4.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres4.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres4.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres4.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        ElseIf numfile = 5 Then
            ' The same clear-and-copy is done into drmres5.
            If drmres5.RecordCount > 0 Then
                drmres5.MoveFirst()
                drmres5.MoveLast()
                records = drmres5.RecordCount
                For k = 1 To records
                    drmres5.MoveFirst()
                    drmres5.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres5.AddNew()
                drmres5.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres5.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres5.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres5.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres5.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres5.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        ElseIf numfile = 6 Then
            ' The same clear-and-copy is done into drmres6.
            If drmres6.RecordCount > 0 Then
                drmres6.MoveFirst()
                drmres6.MoveLast()
                records = drmres6.RecordCount
                For k = 1 To records
                    drmres6.MoveFirst()
                    drmres6.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres6.AddNew()
                drmres6.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres6.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres6.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres6.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres6.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres6.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        ElseIf numfile = 7 Then
            ' The same clear-and-copy is done into drmres7.
            If drmres7.RecordCount > 0 Then
                drmres7.MoveFirst()
                drmres7.MoveLast()
                records = drmres7.RecordCount
                For k = 1 To records
                    drmres7.MoveFirst()
                    drmres7.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres7.AddNew()
                drmres7.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres7.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres7.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres7.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres7.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres7.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        ElseIf numfile = 8 Then
            ' The same clear-and-copy is done into drmres8.
            If drmres8.RecordCount > 0 Then
                drmres8.MoveFirst()
                drmres8.MoveLast()
                records = drmres8.RecordCount
                For k = 1 To records
                    drmres8.MoveFirst()
                    drmres8.Delete()
                Next k
                drmres_temp.MoveFirst()
            End If
            drmres_temp.MoveFirst()
            For j = 1 To drmres_temp.RecordCount
                drmres8.AddNew()
                drmres8.Fields("ID").Value = drmres_temp.Fields("ID").Value
                drmres8.Fields("Observed").Value = drmres_temp.Fields("Observed").Value
                drmres8.Fields("Estimated").Value = drmres_temp.Fields("Estimated").Value
                drmres8.Fields("Residual").Value = drmres_temp.Fields("Residual").Value
                drmres8.Fields("PctDifference").Value = drmres_temp.Fields("PctDifference").Value
                drmres8.Update(1, 0)
                drmres_temp.MoveNext()
            Next j
        End If
        ' Returning here keeps a successful run from falling through into errhandler, which would
        ' show the error message and return False.
        Return True

errhandler:
        ' lf is nonzero only between FreeFile and its reset after FileClose, so a close is
        ' attempted only for errors raised during that span.
        If lf > 0 Then FileClose(lf)
        ' Callers get only the Boolean result, because the error number and description are not
        ' passed on.
        MsgBox("TELUM has experienced an error. Please exit and restart Calibration.", , "TELUM")
        Return False

    End Function

End Module
