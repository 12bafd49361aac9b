Option Explicit On 

Imports Microsoft.VisualBasic.Compatibility

Module LoadGISFiles
    ''' <summary>
    ''' Reads one base-year CSV into the variable container. The type must be "Employment",
    ''' "Households" or "Land Use". Any failure shows a message and returns False.
    ''' </summary>
    Public Function ReadGIS_File(ByRef str_EMP_HH_LU_Type As String) As Boolean

        On Error GoTo PROC_ERR

        Dim intZone As Short
        Dim iCat As Short
        Dim strRecord As String
        Dim hFile As Integer
        Dim dblValue As Double
        Dim strGISfile As String

        strGISfile = app_path & "\TELUM_SYS\"
        Dim astrCats() As String
        Select Case str_EMP_HH_LU_Type
            Case "Employment"
                strGISfile = strGISfile & "GIS_emp.csv"
                astrCats = VB6.CopyArray(mEmploymentCategoryCodes)
            Case "Households"
                strGISfile = strGISfile & "GIS_hh.csv"
                astrCats = VB6.CopyArray(mHouseholdCategoryCodes)
            Case "Land Use"
                strGISfile = strGISfile & "GIS_lu.csv"
                astrCats = VB6.CopyArray(mLandUseCategoryNames)
            Case Else
                MsgBox("Error in Read GIS File: Unknown Employment/Household/Land Use type " & str_EMP_HH_LU_Type & ".")
                Return False
        End Select

        Dim fso As Scripting.FileSystemObject = CreateObject("Scripting.FileSystemObject")
        If Not fso.FileExists(strGISfile) Then
            MsgBox("Error in Read GIS File: " & strGISfile & " does not exist.")
            Return False
        End If

        hFile = FreeFile()
        FileOpen(hFile, strGISfile, OpenMode.Input)

        Dim var_value, astrSplit() As String
        Dim var_name As String
        Dim astrHeader() As String
        Dim iColumn As Integer

        ' The first line is the header. An empty file raises a read error here, which is handled at
        ' PROC_ERR.
        strRecord = LineInput(hFile)
        astrHeader = Split(Trim(strRecord), ",")
        Do While Not (EOF(hFile))
            strRecord = LineInput(hFile)
            strRecord = Trim(strRecord)

            astrSplit = Split(strRecord, ",")

            ' Column 0 is the zone. A category named in the header is read from that column (Usable is
            ' the last land use column); any other category iCat from column iCat+1. For example,
            ' with 3 categories the row "12,5,0,7.5" gives zone 12 the values 5, 0 and 7.5. A shorter
            ' row raises an index error.
            For iCat = LBound(astrCats) To UBound(astrCats)
                var_value = astrCats(iCat)
                ' Base-year names use mCurrentDataYear and "BL". An empty name ends the whole
                ' read.
                var_name = GetFieldName(str_EMP_HH_LU_Type, var_value, mCurrentDataYear, "BL")
                If var_name = "" Then
                    FileClose(hFile)
                    Return False
                Else
                    ' The zone must be numeric and fit in a Short.
                    intZone = CShort(astrSplit(0))
                    iColumn = Array.IndexOf(astrHeader, astrCats(iCat))
                    If iColumn < 1 Then iColumn = iCat + 1
                    dblValue = CDbl(astrSplit(iColumn))
                    If Not (AddVariableToContainer(intZone, var_name, dblValue)) Then
                        FileClose(hFile)
                        Return False
                    End If
                End If

            Next iCat
        Loop
        FileClose(hFile)

        Return True

PROC_ERR:
        Dim mymessage As String = "ReadGIS_File: Error " & Str$(Err.Number) & " - " & Err.Description
        MsgBox(mymessage, vbOKOnly, "Error")
        If hFile <> 0 Then FileClose(hFile)
        Return False
    End Function
End Module
