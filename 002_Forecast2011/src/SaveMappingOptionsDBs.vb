' Keeps one Access database per mapping option type under TELUM_SYS, holding each zone's computed
' densities, and decides when those databases must be rebuilt. SaveMappingOptionDB maps a type to
' its file, has CreateDB delete and recreate it with a table built by CreateTable, AddFields and
' AddField, and then fills it through SaveComputedDensity. computedDensities picks the
' module-level dictionary that supplies both the column names and the values, so table layout and
' rows come from one source. DBsOutOfDate checks the three types in turn through DBOutOfDate and
' fileOutOfDate, comparing modification times with the input files. A timestamp error ends with
' error 514 being raised after one message, and the handlers here pass 514 on without showing it
' again.
Imports DAO
Imports Scripting


Module SaveMappingOptionsDBs

    Function SaveMappingOptionDB(ByRef strMappingOptionType As String) As Boolean
        On Error GoTo ErrorHandler
        'This function saves a copy of the default mapping options DB

        Dim strMessage As String
        Dim strDBFileName As String

        ' The three accepted strings are also the database file names and, through CreateDB, the
        ' table names; any other value stops before any file is touched.
        Select Case strMappingOptionType
            Case "EmploymentWeightedDensity"
                strDBFileName = app_path & "\TELUM_SYS\EmploymentWeightedDensity.mdb"
            Case "HouseholdsWeightedDensity"
                strDBFileName = app_path & "\TELUM_SYS\HouseholdsWeightedDensity.mdb"
            Case "HouseholdsDensityGradient"
                strDBFileName = app_path & "\TELUM_SYS\HouseholdsDensityGradient.mdb"
            Case Else
                strMessage = "Error in Save Mapping Option DB: Unknown weighted density type " & strMappingOptionType & "."
                MsgBox(strMessage)
                Return False
        End Select

        'This creates or updates default DB
        If CreateDB(strDBFileName, strMappingOptionType) = False Then Return False

        'This takes the temp table with the computed densities and puts these into the default DB
        SaveComputedDensity(strDBFileName, strMappingOptionType)

        ' Reached once CreateDB succeeded and SaveComputedDensity returned, whatever that call's
        ' own result was.
        Return True
ErrorHandler:
        ' Error 514 is the code this module raises after it has already shown its own message, so
        ' it gets no second box here; any other error is shown, and either way the result is
        ' False.
        If Err.Number <> 514 Then
            strMessage = "Save Mapping Option DB: Error " & Str(Err.Number) & " - " & Err.Description
            MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        End If
        Return False
    End Function


    Public Function DBsOutOfDate() As Boolean
        ' This determines if any of the user's mapping options DBs are out of date compared with the default mapping option DB
        On Error GoTo ErrorHandler

        Dim strMessage As String
        Dim strMappingOptionType As String
        Dim blnDBOutOfDate As Boolean

        strMappingOptionType = "EmploymentWeightedDensity"
        blnDBOutOfDate = DBOutOfDate(strMappingOptionType)
        If blnDBOutOfDate = True Then Return blnDBOutOfDate

        strMappingOptionType = "HouseholdsWeightedDensity"
        blnDBOutOfDate = DBOutOfDate(strMappingOptionType)
        If blnDBOutOfDate = True Then Return blnDBOutOfDate

        strMappingOptionType = "HouseholdsDensityGradient"
        blnDBOutOfDate = DBOutOfDate(strMappingOptionType)
        If blnDBOutOfDate = True Then Return blnDBOutOfDate

        Return False
ErrorHandler:
        ' A 514 from fileOutOfDate reaches here through DBOutOfDate, which has no handler, and was
        ' already shown, so only other errors get a message; 514 is then raised again so the
        ' caller gets an error instead of a Boolean.
        If Err.Number <> 514 Then
            strMessage = "DBs Out Of Date: Error " & Str(Err.Number) & " - " & Err.Description
            MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        End If

        'Raise error to force user to update outdated DB
        Err.Raise(514)
    End Function

    ''' <summary>
    ''' Returns False only when strFileToCheck was modified at or after strReferenceFile; an empty
    ''' name or a missing file counts as out of date after a message.
    ''' </summary>
    Private Function fileOutOfDate(ByRef strFileToCheck As String, ByRef strReferenceFile As String) As Boolean
        On Error GoTo ErrorHandler

        Dim strMessage As String
        Dim intMonth As Integer, intDay As Integer, intMinute As Integer, intHour As Integer, intSeconds As Integer, intYear As Integer
        Dim objGetFileTime As Scripting.FileSystemObject
        Dim thisFile As Scripting.File
        Dim thisFileTime As Date, refFileTime As Date

        If (strFileToCheck = "" Or strReferenceFile = "") Then
            MsgBox("Error in File Out Of Date: An input file names was not specified.")
            Return True
        End If

        objGetFileTime = CreateObject("Scripting.FileSystemObject")

        If Not objGetFileTime.FileExists(strFileToCheck) Or Not objGetFileTime.FileExists(strReferenceFile) Then
            MsgBox("Error in File Out Of Date: one of the input files does not exist.")
            Return True
        End If

        thisFile = objGetFileTime.GetFile(strFileToCheck)
        thisFileTime = thisFile.DateLastModified

        thisFile = objGetFileTime.GetFile(strReferenceFile)
        refFileTime = thisFile.DateLastModified

        'Check dates
        intYear = DateDiff(DateInterval.DayOfYear, refFileTime, thisFileTime)
        ' Each DateDiff counts boundaries from refFileTime to thisFileTime, and False needs every
        ' difference to be non-negative. Example: reference at 10:00:30 and file at 10:00:20 on
        ' the same day gives 0 days, 0 hours and 0 minutes but -10 seconds, so the result is True.
        If intYear >= 0 Then ' Same year - check month
            intMonth = DateDiff(DateInterval.Month, refFileTime, thisFileTime)
            intDay = DateDiff(DateInterval.Day, refFileTime, thisFileTime)
            If intMonth >= 0 And intDay >= 0 Then ' Same month - check day
                intHour = DateDiff(DateInterval.Hour, refFileTime, thisFileTime)
                intMinute = DateDiff(DateInterval.Minute, refFileTime, thisFileTime)
                If intHour >= 0 And intMinute >= 0 Then
                    intSeconds = DateDiff(DateInterval.Second, refFileTime, thisFileTime)
                    If intSeconds >= 0 Then Return False
                End If
            End If
        End If
        Return True

ErrorHandler:
        strMessage = "File Out Of Date: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        'Raise error to force user to update outdated DB
        Err.Raise(514)
    End Function

    ''' <summary>
    ''' A name already in TableDefs is rejected rather than replaced; the new table joins pDB only
    ''' at Append, so a False from AddFields leaves pDB unchanged.
    ''' </summary>
    Public Function CreateTable(ByRef pDB As Database, ByRef strTableName As String, ByRef strFields() As String) As Boolean
        On Error GoTo ErrorHandler

        Dim strMessage As String
        Dim pTable As TableDef


        'make sure table does not already exist
        For Each pTable In pDB.TableDefs
            If strTableName = pTable.Name Then
                strMessage = "Error in Create Table: " & strTableName & " already exists in " & pDB.Name
                MsgBox(strMessage)
                Return False
            End If
        Next

        pTable = pDB.CreateTableDef(strTableName)

        If AddFields(pTable, strFields) = False Then Return False

        pDB.TableDefs.Append(pTable)
        Return True

ErrorHandler:
        strMessage = "CreateTable: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        Return False
    End Function

    ''' <summary>
    ''' Every table gets a leading integer Zone field and then one Double field per element of
    ''' strFields, in array order; the first False from AddField stops the loop.
    ''' </summary>
    Public Function AddFields(ByRef pTable As TableDef, ByRef strFields() As String) As Boolean
        On Error GoTo ErrorHandler

        Dim strMessage As String
        Dim intCount As Short


        'dbText through dbHyperlink are indexed; use appropriate one
        'dbAutoIncrField, dbLongBinary require more elaborate procedures

        AddFields = AddField(pTable, "Zone", DataTypeEnum.dbInteger)
        If AddFields = False Then Return False

        ' LBound to UBound accepts an array starting at any index; an element that is Nothing
        ' becomes an empty name through the "" prefix.
        For intCount = LBound(strFields) To UBound(strFields)
            AddFields = AddField(pTable, "" & strFields(intCount), DataTypeEnum.dbDouble)
            If AddFields = False Then Return False
        Next intCount

        Exit Function
ErrorHandler:
        strMessage = "Add Fields: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        Return False
    End Function

    Public Function AddField(ByRef pTable As TableDef, ByRef strFieldName As String, ByRef intFieldType As Short) As Boolean
        On Error GoTo ErrorHandler

        Dim strMessage As String
        Dim pField As Field


        'dbText through dbHyperlink are indexed; use appropriate one
        'dbAutoIncrField, dbLongBinary require more elaborate procedures

        pField = pTable.CreateField(strFieldName, intFieldType)

        ' Required makes Update reject any row that leaves this field null.
        pField.Required = True

        pTable.Fields.Append(pField)
        Return True
ErrorHandler:
        strMessage = "Add Field: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        Return False
    End Function

    ''' <summary>
    ''' A density DB is out of date when it is missing or older than a file it is computed from: the
    ''' GIS CSV files, the Zone shapefile or the output DB of a run type.
    ''' </summary>
    Private Function DBOutOfDate(ByRef strMappingOptionType As String) As Boolean
        Dim strDBFileName As String = app_path & "\TELUM_SYS\" & strMappingOptionType & ".mdb"
        Dim strPolicy As Object

        ' A missing density DB is stale without a message, while missing input files are reported
        ' inside fileOutOfDate before True comes back.
        If Not System.IO.File.Exists(strDBFileName) Then Return True
        If fileOutOfDate(strDBFileName, app_path & "\TELUM_SYS\GIS_emp.csv") Then Return True
        If fileOutOfDate(strDBFileName, app_path & "\TELUM_SYS\GIS_hh.csv") Then Return True
        If fileOutOfDate(strDBFileName, app_path & "\TELUM_SYS\GIS_lu.csv") Then Return True
        If fileOutOfDate(strDBFileName, app_path & "\Zone.shp") Then Return True
        ' Each policy name adds one more reference file, its _FORCST_OUT.mdb; any of them newer
        ' than the density DB, or missing, makes it stale.
        For Each strPolicy In mPolicyNames
            If fileOutOfDate(strDBFileName, app_path & "\TELUM_SYS\" & strPolicy & "_FORCST_OUT.mdb") Then Return True
        Next strPolicy
        Return False
    End Function

    ''' <summary>
    ''' Makes the DB anew, replacing an older file: one table named after the type, with Zone and a
    ''' field for each variable whose densities were computed.
    ''' </summary>
    Private Function CreateDB(ByRef strDBFileName As String, ByRef strMappingOptionType As String) As Boolean
        On Error GoTo ErrorHandler

        Dim pDB As Database
        Dim strFields() As String
        Dim keys() As Object
        Dim i As Integer

        ' Column names are the keys of the dictionary SaveComputedDensity later reads. Three keys
        ' give UBound 2 and a table of Zone plus three Double fields; no keys give UBound -1, an
        ' empty array and a table with Zone alone.
        keys = computedDensities(strMappingOptionType).Keys
        ReDim strFields(UBound(keys))
        For i = 0 To UBound(keys)
            strFields(i) = CStr(keys(i))
        Next i

        ' The old file is deleted first because DAO's CreateDatabase fails when the target file
        ' already exists.
        If System.IO.File.Exists(strDBFileName) Then Kill(strDBFileName)
        pDB = DBDE.CreateDatabase(strDBFileName, ";LANGID=0x0409;CP=1252;COUNTRY=0")
        CreateDB = CreateTable(pDB, strMappingOptionType, strFields)
        ' Closed whatever CreateTable returned, since CreateTable reports its own failures with
        ' False rather than raising.
        pDB.Close()
        Exit Function

ErrorHandler:
        MsgBox("Create DB: Error " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, "Error")
        Return False
    End Function

    ''' <summary>
    ''' Writes one row per zone: the zone and its computed density for every variable.
    ''' </summary>
    Private Function SaveComputedDensity(ByRef strDBFileName As String, ByRef strMappingOptionType As String) As Boolean
        On Error GoTo ErrorHandler

        Dim pDB As Database
        Dim rs As Recordset
        Dim densities As Scripting.Dictionary
        Dim zone, strField As Object

        ' Rows follow the keys of mAdjacenciesByZone, while values are looked up by variable and
        ' then by zone, so variable X of zone 12 is stored as densities(X)(12).
        densities = computedDensities(strMappingOptionType)
        pDB = DBDE.OpenDatabase(strDBFileName)
        rs = pDB.OpenRecordset(strMappingOptionType, RecordsetTypeEnum.dbOpenDynaset)
        For Each zone In mAdjacenciesByZone.Keys
            rs.AddNew()
            rs.Fields("Zone").Value = zone
            For Each strField In densities.Keys
                rs.Fields(strField).Value = densities.Item(strField).Item(zone)
            Next strField
            ' Because every field is Required, a null column makes Update fail and jump to the
            ' handler, with earlier rows already written.
            rs.Update()
        Next zone
        rs.Close()
        pDB.Close()
        Return True

ErrorHandler:
        MsgBox("Save Computed Density: Error " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, "Error")
        Return False
    End Function

    ''' <summary>
    ''' Any type other than the two weighted-density names falls to mHHDensityGradients;
    ''' SaveMappingOptionDB rejects unknown types before calling here.
    ''' </summary>
    Private Function computedDensities(ByVal strMappingOptionType As String) As Scripting.Dictionary
        Select Case strMappingOptionType
            Case "EmploymentWeightedDensity" : Return mWeightedEmpDensities
            Case "HouseholdsWeightedDensity" : Return mWeightedHHDensities
            Case Else : Return mHHDensityGradients
        End Select
    End Function

End Module
