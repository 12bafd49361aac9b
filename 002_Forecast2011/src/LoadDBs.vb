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

        Dim ret As Boolean = False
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

        Return True

PROC_ERR:
        ' The table readers raise error 514 after showing their own message, so it is not reported
        ' a second time here.
        If Not Err.Number = 514 Then
            Dim mymessage As String = "Read DBs: Error " & Str$(Err.Number) & " - " & Err.Description
            MsgBox(mymessage, vbOKOnly, "Error")
        End If
        Return False
    End Function

End Module
