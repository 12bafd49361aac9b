Partial Module ComputeDensities

    Public Function UpdateMappingOptionDBs() As Boolean

        On Error GoTo ERROR_HANDLER

        ' Stops at the first step that returns False, so densities and gradients are computed only
        ' after neighbours succeed.
        If True <> findAdjacentNeighbors() Then Return False
        If True <> computeWeightedDensitiesAndDensityGradient() Then Return False

        Return True

ERROR_HANDLER:
        Dim s As String
        s = "UpdateMappingOptionDBs: Error " & Str(Err.Number) & " - " & Err.Description

        MsgBox(s, MsgBoxStyle.OkOnly, "Error")

        Return False

    End Function

    ''' <summary>
    ''' Finds for every zone of the Zone layer the zones whose polygons touch it. The zone number of a
    ''' feature is the value of the shapefile field named in shapefileJoinField.txt.
    ''' </summary>
    Private Function findAdjacentNeighbors() As Boolean

        On Error GoTo ERROR_HANDLER

        Dim pLayer As ESRI.ArcGIS.Carto.IFeatureLayer
        Dim pFeatureClass As ESRI.ArcGIS.Geodatabase.IFeatureClass = Nothing
        Dim pCursor As ESRI.ArcGIS.Geodatabase.IFeatureCursor
        Dim pFeature As ESRI.ArcGIS.Geodatabase.IFeature
        Dim pRelOp As ESRI.ArcGIS.Geometry.IRelationalOperator
        Dim shapes As New Dictionary(Of Integer, ESRI.ArcGIS.Geometry.IGeometry)
        Dim neighbors As List(Of Integer)
        Dim i, iZoneField, zone, other As Integer

        ' The Zone layer is the one that LoadZonesShapefile put on the adjacency map.
        For i = 0 To Adjacency.MapControl1.ActiveView.FocusMap.LayerCount - 1
            pLayer = Adjacency.MapControl1.ActiveView.FocusMap.Layer(i)
            If LCase(pLayer.Name) = "zone" Then
                pFeatureClass = pLayer.FeatureClass
                Exit For
            End If
        Next i
        If pFeatureClass Is Nothing Then
            MsgBox("Error in Find Adjacent Neighbors: Zone shapefile not found.")
            Return False
        End If

        iZoneField = pFeatureClass.FindField(mZoneFieldInShapefile)
        If iZoneField < 0 Then
            MsgBox("Error in Find Adjacent Neighbors: The Zone shapefile has no field " & mZoneFieldInShapefile & ".")
            Return False
        End If

        mOIDToZoneNumber = CreateObject("Scripting.Dictionary")
        pCursor = pFeatureClass.Search(Nothing, False)
        pFeature = pCursor.NextFeature
        Do While Not pFeature Is Nothing
            zone = CInt(pFeature.Value(iZoneField))
            mOIDToZoneNumber.Add(pFeature.OID, zone)
            ' A zone number that stands on two features raises here.
            shapes.Add(zone, pFeature.Shape)
            pFeature = pCursor.NextFeature
        Loop

        mNeighborCount = CreateObject("Scripting.Dictionary")
        mAdjacenciesByZone = CreateObject("Scripting.Dictionary")
        For Each zone In shapes.Keys
            pRelOp = shapes(zone)
            neighbors = New List(Of Integer)
            For Each other In shapes.Keys
                If other <> zone AndAlso pRelOp.Touches(shapes(other)) Then neighbors.Add(other)
            Next
            mNeighborCount.Add(zone, neighbors.Count)
            mAdjacenciesByZone.Add(zone, neighbors.ToArray())
        Next

        Return True

ERROR_HANDLER:
        MsgBox("Find Adjacent Neighbors: Error " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, "Error")
        Return False

    End Function

    ''' <summary>
    ''' For the base year and every forecast year of every run type: the employment and household
    ''' densities of each zone taken together with its neighbours (their totals over their usable
    ''' land), and the household density gradient, the zone's own household density less the mean
    ''' household density of its neighbours. The results are saved in the three mapping option DBs.
    ''' </summary>
    Private Function computeWeightedDensitiesAndDensityGradient() As Boolean

        On Error GoTo ERROR_HANDLER

        Dim aYears() As Short
        Dim i As Short
        Dim strPolicy As Object

        mWeightedEmpDensities = CreateObject("Scripting.Dictionary")
        mWeightedHHDensities = CreateObject("Scripting.Dictionary")
        mHHDensityGradients = CreateObject("Scripting.Dictionary")

        If Not computeDensities(mCurrentDataYear, "BL") Then Return False
        For Each strPolicy In mPolicyNames
            aYears = mPolicyYears.Item(strPolicy)
            ' Index 0 is the base year, already done from the GIS files.
            For i = 1 To UBound(aYears)
                If Not computeDensities(aYears(i), CStr(strPolicy)) Then Return False
            Next i
        Next strPolicy

        If Not SaveMappingOptionDB("EmploymentWeightedDensity") Then Return False
        If Not SaveMappingOptionDB("HouseholdsWeightedDensity") Then Return False
        Return SaveMappingOptionDB("HouseholdsDensityGradient")

ERROR_HANDLER:
        MsgBox("Compute Weighted Densities: Error " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, "Error")
        Return False

    End Function

    ''' <summary>
    ''' Computes the densities of one year of one run type. Each result is kept under the name of the
    ''' variable it comes from (total employment or total households), with one value per zone.
    ''' </summary>
    Private Function computeDensities(ByVal intYear As Short, ByVal strPolicy As String) As Boolean
        Dim strEmp As String = GetFieldName("Employment", "TOT_EMP", intYear, strPolicy)
        Dim strHH As String = GetFieldName("Households", "TOTAL_HHS", intYear, strPolicy)
        Dim strLand As String = GetFieldName("Land Use", "Usable", intYear, strPolicy)
        If strEmp = "" Or strHH = "" Or strLand = "" Then Return False

        Dim weightedEmp As Scripting.Dictionary = CreateObject("Scripting.Dictionary")
        Dim weightedHH As Scripting.Dictionary = CreateObject("Scripting.Dictionary")
        Dim gradients As Scripting.Dictionary = CreateObject("Scripting.Dictionary")
        Dim zone, neighbor As Object
        Dim emp, hh, land, neighborDensities As Double

        For Each zone In mAdjacenciesByZone.Keys
            emp = zoneValue(strEmp, zone)
            hh = zoneValue(strHH, zone)
            land = zoneValue(strLand, zone)
            neighborDensities = 0
            For Each neighbor In mAdjacenciesByZone.Item(zone)
                emp = emp + zoneValue(strEmp, neighbor)
                hh = hh + zoneValue(strHH, neighbor)
                land = land + zoneValue(strLand, neighbor)
                neighborDensities = neighborDensities + zoneDensity(strHH, strLand, neighbor)
            Next
            weightedEmp.Add(zone, If(land > 0, emp / land, 0))
            weightedHH.Add(zone, If(land > 0, hh / land, 0))
            If mNeighborCount.Item(zone) > 0 Then neighborDensities = neighborDensities / mNeighborCount.Item(zone)
            gradients.Add(zone, zoneDensity(strHH, strLand, zone) - neighborDensities)
        Next
        mWeightedEmpDensities.Add(strEmp, weightedEmp)
        mWeightedHHDensities.Add(strHH, weightedHH)
        mHHDensityGradients.Add(strHH, gradients)
        Return True
    End Function

    ''' <summary>
    ''' The value of a loaded variable in a zone; a zone without one counts 0.
    ''' </summary>
    Private Function zoneValue(ByVal strName As String, ByVal zone As Integer) As Double
        If Not mVariables.Exists(strName) Then Return 0
        If Not mVariables.Item(strName).Exists(zone) Then Return 0
        Return mVariables.Item(strName).Item(zone)
    End Function

    Private Function zoneDensity(ByVal strName As String, ByVal strLand As String, ByVal zone As Integer) As Double
        If zoneValue(strLand, zone) <= 0 Then Return 0
        Return zoneValue(strName, zone) / zoneValue(strLand, zone)
    End Function

End Module
