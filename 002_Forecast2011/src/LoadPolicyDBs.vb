' Finds which forecast run types have complete output databases and loads their zone data into the
' variable container. LoadPoliciesFromDB must run first: it reads the forecast years from
' BL_FORCST_IN2.mdb and keeps each run type whose output file has an EMP_ and an HH_ table with
' mZoneCount rows for every forecast year. It fills mPolicies, mPolicyYears and mPolicyNames,
' which ReadDBs and LoadDB then walk. ReadTable copies one such table into mVariables through
' AddVariableToContainer. On error, checkDBTable and ReadTable show their own message and raise
' 514, which their callers catch without showing a second one.
Option Explicit On

Imports DAO
Imports Scripting
Imports Microsoft.VisualBasic.Compatibility

Module LoadPolicyDBs

    Function LoadPoliciesFromDB() As Boolean
        On Error GoTo PROC_ERR

        Dim aAllYears() As Short
        Dim aYears() As Short
        Dim strPolicy, strRunTypeDesc As String
        Dim nYears, i, j As Short
        Dim bOK As Boolean
        Dim fso As FileSystemObject
        Dim strDB, strTable As String
        Dim PolicyDB As Database, InputDB As Database
        Dim AllYears As Recordset, Policies As Recordset

        mPolicies = CreateObject("Scripting.Dictionary")
        mPolicyYears = CreateObject("Scripting.Dictionary")

        ' build a list of individual years (same for all policies)
        strDB = app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb"


        InputDB = DBDE.OpenDatabase(strDB)

        ' get the run types
        Policies = InputDB.OpenRecordset("runtype")
        ' MoveFirst on an empty runtype table raises an error, so having no run types ends at
        ' PROC_ERR with False.
        Policies.MoveFirst()

        AllYears = InputDB.OpenRecordset("Projections")
        ' MoveLast makes RecordCount the full row count. The first Projections row is skipped and
        ' the rest fill aAllYears, so with 5 rows numRowsYears is 3 and aAllYears(0..3) takes F1
        ' from rows 2 to 5.
        AllYears.MoveLast()

        Dim numRowsYears As Short = AllYears.RecordCount - 2
        ReDim Preserve aAllYears(numRowsYears)
        AllYears.MoveFirst()
        AllYears.MoveNext()
        For i = 0 To numRowsYears
            aAllYears(i) = CShort(AllYears.Fields("F1").Value)
            AllYears.MoveNext()
        Next

        While Not Policies.EOF
            ' for each policy, see if there's a corresponding db file
            ' and that it has able tables for each individual year
            strPolicy = CStr(Policies.Fields("run_type").Value)
            strRunTypeDesc = CStr(Policies.Fields("run_type_desc").Value)
            nYears = CShort(Policies.Fields("run_type_num_fcst_yrs").Value)

            ' Run types with no forecast years, or with no output file, are left out of mPolicies.
            If nYears > 0 Then
                strDB = app_path & "\TELUM_SYS\" & strPolicy & "_FORCST_OUT.mdb"
                fso = CreateObject("Scripting.FileSystemObject")
                If fso.FileExists(strDB) Then
                    PolicyDB = DBDE.OpenDatabase(strDB)

                    ' now check all expected tables exist
                    'And that the tables are all made up by the number of Zones in the Zone shp file.

                    bOK = True
                    ' Index 0 is not checked; only years 1 to nYears need tables. For run type BL
                    ' the names are EMP_<year>_BL and HH_<year>_BL. If nYears exceeds
                    ' numRowsYears, aAllYears(i) raises an index error, which ends the whole load
                    ' at PROC_ERR.
                    For i = 1 To nYears
                        strTable = "EMP_" & CStr(aAllYears(i)) & "_" & strPolicy
                        If Not checkDBTable(PolicyDB, strTable) Then
                            bOK = False
                            Exit For
                        End If
                        strTable = "HH_" & CStr(aAllYears(i)) & "_" & strPolicy
                        If Not checkDBTable(PolicyDB, strTable) Then
                            bOK = False
                            Exit For
                        End If
                    Next i

                    ' if all tables present, record the yearlist for this policy
                    If bOK Then
                        ' handle possible "SEED"  entry at year zero
                        ReDim Preserve aYears(nYears)
                        ' aYears keeps indices 0 to nYears, so LoadDB's loop from 1 to UBound
                        ' reads exactly the years checked above.
                        For j = 0 To nYears
                            aYears(j) = aAllYears(j)
                        Next j
                        ' Scripting.Dictionary.Add raises an error on a duplicate key, so a run
                        ' type listed twice in runtype ends the whole load at PROC_ERR.
                        mPolicies.Add(strPolicy, strRunTypeDesc)
                        mPolicyYears.Add(strPolicy, aYears)
                    End If

                    PolicyDB.Close()
                    PolicyDB = Nothing
                End If
            End If
            Policies.MoveNext()
        End While

        ' The keys come back in the order they were added, which is the order ReadDBs loads the
        ' run types.
        mPolicyNames = mPolicies.Keys
        InputDB.Close()

        Return True

PROC_ERR:
        ' Error 514 means checkDBTable has already shown a message. Each database and recordset
        ' that is still open is closed before returning False.
        If Not Err.Number = 514 Then
            Dim mymessage As String = "Load Policies From DB: Error " & Str$(Err.Number) & " - " & Err.Description
            MsgBox(mymessage, vbOKOnly, "Error")
        End If
        If PolicyDB IsNot Nothing Then PolicyDB.Close()
        If Policies IsNot Nothing Then Policies.Close()
        If AllYears IsNot Nothing Then AllYears.Close()
        If InputDB IsNot Nothing Then InputDB.Close()
        Return False
    End Function

    ''' <summary>
    ''' Returns True when the table has exactly mZoneCount rows; an empty table gives False.
    ''' MoveLast is needed because a DAO RecordCount counts only the rows visited so far.
    ''' </summary>
    Private Function checkDBTable(ByRef pCurrForecastDatabase As Database, ByRef strTableName As String) As Boolean
        On Error GoTo PROC_ERR

        Dim TableRS As Recordset
        '  check currently specified table exists and has all zones
        TableRS = pCurrForecastDatabase.OpenRecordset(strTableName)
        If Not TableRS.EOF Then
            TableRS.MoveLast()
            Dim nZones As Short = CShort(TableRS.RecordCount)
            If nZones = mZoneCount Then
                checkDBTable = True
            Else
                checkDBTable = False
            End If
        Else
            checkDBTable = False
        End If
        TableRS.Close()
        Exit Function

' Any error, such as a missing table, shows a message and raises 514. LoadPoliciesFromDB then
' stops at its PROC_ERR and returns False, rather than skipping just that run type.
PROC_ERR:
        Dim myMessage As String
        myMessage = "Check DB Table: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(myMessage, vbOKOnly, "Error")
        Err.Raise(514)
    End Function

    ''' <summary>
    ''' Reads table &lt;type&gt;_&lt;year&gt;_&lt;run type&gt;, one row per zone, and stores each
    ''' category value in mVariables under the name GetFieldName gives for that category, year and
    ''' run type. A year of 0 or less is refused, because base-year values come from the GIS files.
    ''' </summary>
    Function ReadTable(ByRef DB As DAO.Database, ByRef str_EMP_HH_Type As String, ByRef intForecastYear As Short, ByRef strPolicy As String) As Boolean
        On Error GoTo PROC_ERR

        If (DB Is Nothing) Then
            MsgBox("Error in Read Table: Database is Null.")
            Return False
        End If

        If (str_EMP_HH_Type = "") Then
            MsgBox("Error in Read Table: No EMP/HH type specified.")
            Return False
        End If

        If intForecastYear <= 0 Then
            MsgBox("Error in Read Table: Negative forecast year specified..")
            Return False
        End If

        If strPolicy = "" Then
            MsgBox("Error in Read Table: No forecast name specified.")
            Return False
        End If

        Dim rsEMP_HH As Recordset
        Dim iCategory As Short, iZone As Short
        Dim dblCell As Double
        Dim strTable, strCategory, strFieldName As String

        strTable = str_EMP_HH_Type & "_" & intForecastYear & "_" & strPolicy
        ' Removing ] keeps the name inside the brackets. Rows come in zone order. An empty table
        ' makes MoveFirst fail and ends at PROC_ERR.
        rsEMP_HH = DB.OpenRecordset("select * from [" & Replace(strTable, "]", "") & "] order by Zone ASC")
        rsEMP_HH.MoveFirst()

        While Not rsEMP_HH.EOF
            ' A Null zone or cell, or a zone above the Short range, raises a conversion error that
            ' is handled at PROC_ERR.
            iZone = CShort(rsEMP_HH.Fields("zone").Value)

            Select Case str_EMP_HH_Type
                Case "EMP"
                    For iCategory = LBound(mEmploymentCategoryCodes) To UBound(mEmploymentCategoryCodes)
                        strCategory = CStr(mEmploymentCategoryCodes(iCategory))
                        dblCell = CDbl(rsEMP_HH.Fields(strCategory).Value)
                        strFieldName = GetFieldName("Employment", strCategory, intForecastYear, strPolicy)
                        If strFieldName = "" Then                             ' if fieldname not found
                            rsEMP_HH.Close() : Return False
                        End If
                        If Not AddVariableToContainer(iZone, strFieldName, dblCell) Then
                            rsEMP_HH.Close() : Return False
                        End If
                    Next iCategory
                Case "HH"
                    For iCategory = LBound(mHouseholdCategoryCodes) To UBound(mHouseholdCategoryCodes)
                        strCategory = CStr(mHouseholdCategoryCodes(iCategory))
                        dblCell = CDbl(rsEMP_HH.Fields(strCategory).Value)
                        strFieldName = GetFieldName("Households", strCategory, intForecastYear, strPolicy)
                        If strFieldName = "" Then                             ' if fieldname not found
                            rsEMP_HH.Close() : Return False
                        End If
                        If Not AddVariableToContainer(iZone, strFieldName, dblCell) Then
                            rsEMP_HH.Close() : Return False
                        End If
                    Next iCategory
                    '  handle special case of usable land
                    dblCell = CDbl(rsEMP_HH.Fields("Usable").Value)
                    ' The HH table also carries the Usable land column. It is stored under the
                    ' Land Use name for this year and run type, so each forecast year's Usable
                    ' value comes from the HH table.
                    strFieldName = GetFieldName("Land Use", "Usable", intForecastYear, strPolicy)
                    If strFieldName = "" Then
                        rsEMP_HH.Close() : Return False 'if fieldname not found
                    End If
                    If Not AddVariableToContainer(iZone, strFieldName, dblCell) Then
                        rsEMP_HH.Close() : Return False
                    End If
                Case Else
                    MsgBox("Error in Read Table: Unknown EMP/HH Type : " & str_EMP_HH_Type & ".")
                    rsEMP_HH.Close() : Return False
            End Select

            rsEMP_HH.MoveNext()
        End While

        rsEMP_HH.Close()
        Return True

' Shows the error, closes the recordset and raises 514. LoadDB then returns False without showing
' a second message.
PROC_ERR:
        Dim mymessage As String = "ReadTable: Error " & Str$(Err.Number) & " - " & Err.Description
        MsgBox(mymessage, vbOKOnly, "Error")
        If rsEMP_HH IsNot Nothing Then rsEMP_HH.Close()
        Err.Raise(514)

    End Function

End Module
