' Reads the calibration parameter text file and parses its first two lines as fixed-width fields
' of eight characters each. It stages the result as one record in the shared parmsh_temp
' recordset. It then replaces the contents of one recordset from parmsh1 to parmsh8, chosen by
' numfile, with a copy of every staged record. The recordsets, app_path and hh_cat_count are
' module-level state shared with the rest of load_parmfiles, so the recordsets must be open before
' this is called. hh_cat_count decides how many household fields are taken from the header and
' where LagHH sits among them. Any runtime error shows a message box and makes the function return
' False.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module load_parmfiles
    ''' <summary>
    ''' Returns True when reading, staging and copying finish without a runtime error. This includes
    ''' a numfile outside 1 to 8: the staged record is then left in parmsh_temp and no target
    ''' recordset is touched. numfile is passed ByRef but is only read here.
    ''' </summary>
    Public Function load_parmsh(ByRef numfile As Short) As Boolean
        ' parm_string receives file lines at indices 1 to 801 and leaves index 0 unused.
        ' headerBlock receives the fourteen parsed header fields at indices 1 to 14, matching the
        ' field numbering used when the staged record is filled.
        Dim parm_string(801) As String, headerBlock(100) As String, parmBlock(100) As String

        Dim Parms(801, 5) As String
        Dim fIn As Integer, parmline As Integer, i As Integer, num_dels As Integer, hedline As Integer
        Dim j As Integer

        On Error GoTo myparm_error

        ' FreeFile supplies an unused file number. Until this line runs, fIn is still 0, which is
        ' how the error handler tells whether a file number was ever obtained.
        fIn = FreeFile()
        ' The file is read from the CALIB folder under app_path. If it cannot be opened, the error
        ' jumps straight to myparm_error and the recordsets are left untouched.
        FileOpen(fIn, app_path & "\TELUM_SYS\CALIB\parms.txt", OpenMode.Input)

        ' Starting at 1 puts the first file line in parm_string(1), which is the index the header
        ' parsing reads, together with index 2.
        parmline = 1
        'loads data from text file into string array
        While Not EOF(fIn)

            If parmline = 802 Then
                Exit While
            Else
                parm_string(parmline) = LineInput(fIn)
                parmline = parmline + 1
            End If
        End While
        ' The file is closed before any recordset work, so later recordset errors do not leave it
        ' open through the normal path.
        FileClose(fIn)
        ' This line count is overwritten in both branches that follow, so it does not survive into
        ' the deletion logic.
        num_dels = parmline

        'clear parmsh_temp before adding values from parm file
        If parmsh_temp.RecordCount = 0 Then
            num_dels = 0
        ElseIf parmsh_temp.RecordCount > 0 Then
            ' MoveLast is done before reading RecordCount because, for DAO dynaset and snapshot
            ' recordsets, the count reflects only the rows visited so far. Moving to the end makes
            ' it the full row count.
            parmsh_temp.MoveLast()
            num_dels = parmsh_temp.RecordCount

            'clear out existing values in parmsh_temp
            For i = 1 To num_dels
                ' After Delete, the recordset has no valid current row. Moving to the first row on
                ' each pass puts the cursor on the next surviving record, so deleting num_dels
                ' times from the front empties the recordset.
                parmsh_temp.MoveFirst()
                parmsh_temp.Delete()
            Next i
        End If

        hedline = 1

        ' A blank first line means no header is present. No record is then staged, and parmsh_temp
        ' stays empty after the clearing above.
        If parm_string(hedline) = "" Then
        Else
            'if header line get values of parms into array, then load to table
            For hedline = 1 To 2
                For i = 1 To 14
                    If i = 1 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 1, 8))
                    ElseIf i = 2 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 9, 8))
                    ElseIf i = 3 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 17, 8))
                    ElseIf i = 4 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 25, 8))
                    ElseIf i = 5 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 33, 8))
                    ElseIf i = 6 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 41, 8))
                    ElseIf i = 7 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 49, 8))
                    ElseIf i = 8 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 57, 8))
                    ElseIf i = 9 Then
                        headerBlock(i) = Trim(Mid(parm_string(1), 65, 8))
                    ElseIf i = 10 Then
                        headerBlock(i) = Trim(Mid(parm_string(2), 1, 8))
                    ElseIf i = 11 Then
                        headerBlock(i) = Trim(Mid(parm_string(2), 9, 8))
                    ElseIf i = 12 Then
                        headerBlock(i) = Trim(Mid(parm_string(2), 17, 8))
                    ElseIf i = 13 Then
                        headerBlock(i) = Trim(Mid(parm_string(2), 25, 8))
                    ElseIf i = 14 Then
                        headerBlock(i) = Trim(Mid(parm_string(2), 33, 8))
                    End If
                Next
            Next

            With parmsh_temp
                ' Begins a new row in the staging recordset. It stays pending until Update below
                ' writes it.
                .AddNew()
                ' The staged header row is always given ID 1. Since parmsh_temp was just emptied,
                ' it is normally the only row copied to the target later.
                .Fields("ID").Value = 1
                .Fields("Alpha").Value = headerBlock(1)
                .Fields("Beta").Value = headerBlock(2)
                .Fields("VacDev").Value = headerBlock(3)
                .Fields("PerDev").Value = headerBlock(4)
                .Fields("ResLand").Value = headerBlock(5)
                ' Household categories beyond four come from fields 10 onward, and LagHH follows
                ' right after the last one. With n categories, LagHH is field n+6. For example,
                ' hh_cat_count = 6 gives HH5 = field 10, HH6 = field 11 and LagHH = field 12. Any
                ' hh_cat_count other than 4 to 8 sets neither LagHH nor HH5 to HH8.
                If hh_cat_count = 4 Then
                    .Fields("LagHH").Value = headerBlock(10)
                ElseIf hh_cat_count = 5 Then
                    .Fields("LagHH").Value = headerBlock(11)
                    .Fields("HH5").Value = headerBlock(10)
                ElseIf hh_cat_count = 6 Then
                    .Fields("LagHH").Value = headerBlock(12)
                    .Fields("HH5").Value = headerBlock(10)
                    .Fields("HH6").Value = headerBlock(11)
                ElseIf hh_cat_count = 7 Then
                    .Fields("LagHH").Value = headerBlock(13)
                    .Fields("HH5").Value = headerBlock(10)
                    .Fields("HH6").Value = headerBlock(11)
                    .Fields("HH7").Value = headerBlock(12)
                ElseIf hh_cat_count = 8 Then
                    .Fields("LagHH").Value = headerBlock(14)
                    .Fields("HH5").Value = headerBlock(10)
                    .Fields("HH6").Value = headerBlock(11)
                    .Fields("HH7").Value = headerBlock(12)
                    .Fields("HH8").Value = headerBlock(13)
                End If
                .Fields("HH1").Value = headerBlock(6)
                .Fields("HH2").Value = headerBlock(7)
                .Fields("HH3").Value = headerBlock(8)
                .Fields("HH4").Value = headerBlock(9)
                ' dbUpdateRegular writes the new row at once rather than caching it for a batch.
                ' The False argument means the write is not forced over changes made by another
                ' user.
                .Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
            End With
        End If

        'Now save temp values to appropriate parms table
        If numfile = 1 Then
            ' Each numfile value from 1 to 8 runs the same two steps on its own recordset. First
            ' it empties the target, then it appends every row of parmsh_temp to it, so the target
            ' ends up holding exactly the staged rows. A change to the copied fields has to be
            ' repeated in all eight branches.
            If parmsh1.RecordCount > 0 Then
                parmsh1.MoveFirst()


                ' As with parmsh_temp, moving to the last row makes RecordCount the full number of
                ' rows before it sets how many deletions to run.
                parmsh1.MoveLast()
                num_dels = parmsh1.RecordCount

                'clear out existing values in parmsh1
                For i = 1 To num_dels
                    ' Each pass deletes the record now at the front, and repeating this
                    ' RecordCount times clears the target table completely.
                    parmsh1.MoveFirst()
                    parmsh1.Delete()
                Next
                parmsh_temp.MoveFirst()

            End If

            ' The staging recordset is rewound so the copy starts at its first row. The cursor may
            ' have been left elsewhere by the AddNew and Update above.
            parmsh_temp.MoveFirst()


            ' The loop bound is taken from parmsh_temp's row count. One cursor step per iteration
            ' matches the MoveNext at the end of the body.
            For j = 1 To parmsh_temp.RecordCount
                parmsh1.AddNew()
                ' Every column is copied one field at a time, including HH5 to HH8 and LagHH.
                ' Where the hh_cat_count branch above left a column unset, the target receives
                ' whatever the staged row holds for it.
                parmsh1.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh1.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh1.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh1.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh1.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh1.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh1.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value
                parmsh1.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh1.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh1.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh1.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh1.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh1.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh1.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh1.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                parmsh1.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                ' Advances the staging cursor so the next iteration copies the following staged
                ' row instead of repeating this one.
                parmsh_temp.MoveNext()
            Next
        ElseIf numfile = 2 Then
            ' Same clear-then-copy sequence as for numfile 1, here targeting parmsh2.
            If parmsh2.RecordCount > 0 Then
                parmsh2.MoveFirst()


                parmsh2.MoveLast()
                num_dels = parmsh2.RecordCount

                'clear out existing values in parmsh2
                For i = 1 To num_dels
                    parmsh2.MoveFirst()
                    parmsh2.Delete()
                Next
                ' The staging cursor is rewound again just below, so this rewind and the next one
                ' both leave it on the first staged row.
                parmsh_temp.MoveFirst()

            End If

            parmsh_temp.MoveFirst()


            For j = 1 To parmsh_temp.RecordCount
                parmsh2.AddNew()
                parmsh2.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh2.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh2.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh2.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh2.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh2.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh2.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value
                parmsh2.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh2.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh2.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh2.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh2.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh2.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh2.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh2.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                parmsh2.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                parmsh_temp.MoveNext()
            Next
        ElseIf numfile = 3 Then
            ' Third target: parmsh3 is emptied and then refilled from the staged rows in the same
            ' field order.
            If parmsh3.RecordCount > 0 Then
                parmsh3.MoveFirst()


                parmsh3.MoveLast()
                num_dels = parmsh3.RecordCount

                'clear out existing values in parmsh3
                For i = 1 To num_dels
                    parmsh3.MoveFirst()
                    parmsh3.Delete()
                Next
                parmsh_temp.MoveFirst()

            End If

            parmsh_temp.MoveFirst()


            For j = 1 To parmsh_temp.RecordCount
                parmsh3.AddNew()
                parmsh3.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh3.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh3.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh3.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh3.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh3.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh3.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value
                parmsh3.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh3.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh3.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh3.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh3.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh3.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh3.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh3.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                parmsh3.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)

                parmsh_temp.MoveNext()
            Next
        ElseIf numfile = 4 Then
            ' The numfile 4 branch repeats the pattern for parmsh4. Its delete loop also relies on
            ' MoveLast having refreshed RecordCount first.
            If parmsh4.RecordCount > 0 Then
                parmsh4.MoveFirst()


                parmsh4.MoveLast()
                num_dels = parmsh4.RecordCount

                'clear out existing values in parmsh4
                For i = 1 To num_dels
                    parmsh4.MoveFirst()
                    parmsh4.Delete()
                Next
                parmsh_temp.MoveFirst()

            End If

            parmsh_temp.MoveFirst()


            For j = 1 To parmsh_temp.RecordCount
                parmsh4.AddNew()
                parmsh4.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh4.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh4.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh4.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh4.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh4.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh4.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value
                parmsh4.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh4.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh4.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh4.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh4.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh4.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh4.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh4.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                parmsh4.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)

                parmsh_temp.MoveNext()
            Next
        ElseIf numfile = 5 Then
            ' The parmsh5 branch follows the same empty-then-append steps, so the target never
            ' keeps rows from an earlier load.
            If parmsh5.RecordCount > 0 Then
                parmsh5.MoveFirst()


                parmsh5.MoveLast()
                num_dels = parmsh5.RecordCount

                'clear out existing values in parmsh5
                For i = 1 To num_dels
                    parmsh5.MoveFirst()
                    parmsh5.Delete()
                Next
                parmsh_temp.MoveFirst()


            End If

            parmsh_temp.MoveFirst()


            For j = 1 To parmsh_temp.RecordCount
                parmsh5.AddNew()
                parmsh5.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh5.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh5.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh5.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh5.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh5.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh5.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value
                parmsh5.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh5.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh5.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh5.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh5.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh5.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh5.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh5.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                parmsh5.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                parmsh_temp.MoveNext()
            Next
        ElseIf numfile = 6 Then
            ' For numfile 6, parmsh6 gets the same treatment. Any rows it held before are deleted
            ' before the staged copy is appended.
            If parmsh6.RecordCount > 0 Then
                parmsh6.MoveFirst()


                parmsh6.MoveLast()
                num_dels = parmsh6.RecordCount

                'clear out existing values in parmsh6
                For i = 1 To num_dels
                    parmsh6.MoveFirst()
                    parmsh6.Delete()
                Next
                parmsh_temp.MoveFirst()

            End If

            parmsh_temp.MoveFirst()


            For j = 1 To parmsh_temp.RecordCount
                parmsh6.AddNew()
                parmsh6.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh6.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh6.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh6.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh6.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh6.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh6.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value
                parmsh6.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh6.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh6.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh6.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh6.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh6.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh6.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh6.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                parmsh6.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
                parmsh_temp.MoveNext()
            Next
        ElseIf numfile = 7 Then
            ' parmsh7 is cleared and refilled exactly like the other targets, one staged row per
            ' loop pass.
            If parmsh7.RecordCount > 0 Then
                parmsh7.MoveFirst()


                parmsh7.MoveLast()
                num_dels = parmsh7.RecordCount

                'clear out existing values in parmsh7
                For i = 1 To num_dels
                    parmsh7.MoveFirst()
                    parmsh7.Delete()
                Next
                parmsh_temp.MoveFirst()

            End If

            parmsh_temp.MoveFirst()


            For j = 1 To parmsh_temp.RecordCount
                parmsh7.AddNew()
                parmsh7.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh7.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh7.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh7.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh7.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh7.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh7.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value
                parmsh7.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh7.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh7.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh7.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh7.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh7.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh7.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh7.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                parmsh7.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)

                parmsh_temp.MoveNext()
            Next
        ElseIf numfile = 8 Then
            ' The last branch, numfile 8, writes to parmsh8. A numfile above 8 or below 1 matches
            ' no branch and skips the copy entirely.
            If parmsh8.RecordCount > 0 Then
                parmsh8.MoveFirst()


                parmsh8.MoveLast()
                num_dels = parmsh8.RecordCount

                'clear out existing values in parmsh8
                For i = 1 To num_dels
                    parmsh8.MoveFirst()
                    parmsh8.Delete()
                Next
                parmsh_temp.MoveFirst()

            End If

            parmsh_temp.MoveFirst()



            For j = 1 To parmsh_temp.RecordCount
                parmsh8.AddNew()
                parmsh8.Fields("ID").Value = parmsh_temp.Fields("ID").Value
                parmsh8.Fields("Alpha").Value = parmsh_temp.Fields("Alpha").Value
                parmsh8.Fields("Beta").Value = parmsh_temp.Fields("Beta").Value
                parmsh8.Fields("VacDev").Value = parmsh_temp.Fields("VacDev").Value
                parmsh8.Fields("PerDev").Value = parmsh_temp.Fields("PerDev").Value
                parmsh8.Fields("ResLand").Value = parmsh_temp.Fields("ResLand").Value
                parmsh8.Fields("LagHH").Value = parmsh_temp.Fields("LagHH").Value

                parmsh8.Fields("HH1").Value = parmsh_temp.Fields("HH1").Value
                parmsh8.Fields("HH2").Value = parmsh_temp.Fields("HH2").Value
                parmsh8.Fields("HH3").Value = parmsh_temp.Fields("HH3").Value
                parmsh8.Fields("HH4").Value = parmsh_temp.Fields("HH4").Value
                parmsh8.Fields("HH5").Value = parmsh_temp.Fields("HH5").Value
                parmsh8.Fields("HH6").Value = parmsh_temp.Fields("HH6").Value
                parmsh8.Fields("HH7").Value = parmsh_temp.Fields("HH7").Value
                parmsh8.Fields("HH8").Value = parmsh_temp.Fields("HH8").Value
                ' Each copied row is written immediately, so rows already appended remain in
                ' parmsh8 even if a later field copy raises an error.
                parmsh8.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)

                parmsh_temp.MoveNext()
            Next
        End If
        ' This is reached only after the whole sequence ran without a runtime error, and it is the
        ' sole success path.
        load_parmsh = True
        Exit Function
' Every runtime error in the function lands here, from the file open, from parsing, and from any
' recordset move, delete, add or update.
myparm_error:
        ' fIn is above 0 only once FreeFile has run, so an error raised before a file number
        ' existed skips the close.
        If fIn > 0 Then FileClose(fIn)
        ' The user is told to restart calibration. Deletions and additions already made to
        ' parmsh_temp or a target recordset before the error are not undone here.
        MsgBox("TELUM has experienced an error. Please exit and restart Calibration.", , "TELUM")
        ' False tells the caller the load did not complete, so the parameter recordsets may hold
        ' partial data at this point.
        load_parmsh = False
        Exit Function

    End Function

End Module
