' Builds the column name under which a household, employment or land use value is stored for a
' given year and policy.
Option Strict Off
Option Explicit On


Imports VB = Microsoft.VisualBasic
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Geodatabase


Module SharedLoadCode

    Function GetFieldName(ByRef strHH_EMP_LU_Type As String, ByRef strFieldCode As String, ByRef intYear As Short, ByRef strPolicy As String)
        On Error GoTo ErrorHandler

        Dim strFieldName As String
        Dim strHH_or_EMP As String

        ' The four labels become their column codes and any other code passes through unchanged;
        ' since strFieldCode is ByRef, the caller's variable changes too.
        Select Case strFieldCode
            Case "Total Households" : strFieldCode = "TOTAL_HHS"
            Case "Total Employment" : strFieldCode = "TOT_EMP"
            Case "Total Population" : strFieldCode = "TOTAL_POPN"   '2003-04-28 Changed from POPN
            Case "Total Area" : strFieldCode = "TOTAL_AREA"     '2003-04-28 Changed from AREA
        End Select

        strFieldName = ""

        ' For the current data year, Households and Employment append the year to the code, Land
        ' Use uses the bare code, and any other type gives an empty name with no message.
        If intYear = mCurrentDataYear Then
            If strHH_EMP_LU_Type = "Households" Or strHH_EMP_LU_Type = "Employment" Then
                strFieldName = strFieldCode & CStr(intYear)
            End If

            If strHH_EMP_LU_Type = "Land Use" Then strFieldName = strFieldCode
        Else
            ' Other years use a prefixed form with Land Use sharing HH: Employment, policy BASE
            ' and code TOT_EMP give EMP_<year>_BASE_TOT_EMP.
            Select Case strHH_EMP_LU_Type
                Case "Employment" : strHH_or_EMP = "EMP"
                Case "Households", "Land Use" : strHH_or_EMP = "HH"
                Case Else
                    MsgBox("Error in Get Field Name: Unknown category type " & strHH_EMP_LU_Type)
                    Return ""
            End Select

            strFieldName = strHH_or_EMP & "_" & intYear & "_" & strPolicy & "_" & strFieldCode
        End If
        GetFieldName = strFieldName

        Exit Function
ErrorHandler:
        Dim strMessage As String

        strMessage = "Get Field Name: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        GetFieldName = ""
    End Function
End Module
