Option Explicit On
Imports ADODB
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.DataSourcesGDB
Imports TelumCustomMenus.clsQueryTable
Imports TelumCustomMenus.frmQueryTBL

Module LoadDBs

    ''' <summary>
    ''' Loads the employment, household and land-use CSVs, then each policy database. The load stops
    ''' at the first CSV that fails.
    ''' </summary>
    Function ReadDBs() As Boolean
        On Error GoTo PROC_ERR

        Dim ret As Boolean = True
        Dim iPol As Short
        Dim PolicyName As String   'table name in db0 database

        mVariables = CreateObject("Scripting.Dictionary")

        'Employment Data Loader
        If Not ReadGIS_File("Employment") Then Return False

        'Household Data Loader
        If Not ReadGIS_File("Households") Then Return False

        'Land Use Data Loader
        If Not ReadGIS_File("Land Use") Then Return False

        'Policy Data Loader
        For iPol = LBound(mPolicyNames) To UBound(mPolicyNames)
            PolicyName = CStr(mPolicyNames(iPol))
            Dim workspaceFactory As IWorkspaceFactory = New AccessWorkspaceFactory
            If Not LoadDB(PolicyName) Then
                ret = False
            End If
        Next iPol

        Return ret

PROC_ERR:
        ' The table readers raise error 514 after showing their own message, so it is not reported
        ' a second time here.
        If Not Err.Number = 514 Then
            Dim mymessage As String = "Read DBs: Error " & Str$(Err.Number) & " - " & Err.Description
            MsgBox(mymessage, vbOKOnly, "Error")
        End If
        Return False
    End Function

    ''' <summary>
    ''' Loads the EMP_ and HH_ tables of every forecast year of one run type from its output database
    ''' into the variable container. Year 0 of the run type is the base year, which the GIS files give.
    ''' </summary>
    Function LoadDB(ByRef strPolicy As String) As Boolean
        On Error GoTo PROC_ERR

        Dim DB As DAO.Database
        Dim aYears() As Short
        Dim i As Short

        DB = DBDE.OpenDatabase(app_path & "\TELUM_SYS\" & strPolicy & "_FORCST_OUT.mdb")
        aYears = mPolicyYears.Item(strPolicy)
        For i = 1 To UBound(aYears)
            If Not ReadTable(DB, "EMP", aYears(i), strPolicy) Then DB.Close() : Return False
            If Not ReadTable(DB, "HH", aYears(i), strPolicy) Then DB.Close() : Return False
        Next i
        DB.Close()

        Return True

PROC_ERR:
        ' ReadTable raises error 514 after showing its own message.
        If Not Err.Number = 514 Then
            Dim mymessage As String = "Load DB: Error " & Str$(Err.Number) & " - " & Err.Description
            MsgBox(mymessage, vbOKOnly, "Error")
        End If
        If DB IsNot Nothing Then DB.Close()
        Return False
    End Function

    ''' <summary>
    ''' Keeps the value of one variable in one zone: mVariables holds for each variable name a
    ''' dictionary of its values by zone. A second value for the same zone replaces the first.
    ''' </summary>
    Function AddVariableToContainer(ByVal intZone As Integer, ByVal strName As String, ByVal dblValue As Double) As Boolean
        On Error GoTo PROC_ERR

        If Not mVariables.Exists(strName) Then mVariables.Add(strName, CreateObject("Scripting.Dictionary"))
        mVariables.Item(strName).Item(intZone) = dblValue

        Return True

PROC_ERR:
        Dim mymessage As String = "Add Variable To Container: Error " & Str$(Err.Number) & " - " & Err.Description
        MsgBox(mymessage, vbOKOnly, "Error")
        Return False
    End Function

End Module
