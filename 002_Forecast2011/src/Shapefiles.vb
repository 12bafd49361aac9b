' Opens the shapefile Zone from the app_path folder as a feature layer named after its feature
' class alias and adds it to Adjacency.MapControl1, returning True, or False after a message on
' any error.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.DataSourcesGDB
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.DataSourcesFile
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.ArcMapUI


Module Shapefiles

    Function LoadZonesShapefile() As Boolean

        On Error GoTo ErrorHandler

        Dim pWorkspaceF As IWorkspaceFactory
        Dim pFWorkspace As IFeatureWorkspace
        Dim pFLayer As IFeatureLayer

        pWorkspaceF = New ShapefileWorkspaceFactory
        pFWorkspace = pWorkspaceF.OpenFromFile(app_path, 0)
        pFLayer = New FeatureLayer
        pFLayer.FeatureClass = pFWorkspace.OpenFeatureClass("Zone")
        ' SelectZoneForm finds this layer by comparing the lower-cased layer name with zone, so
        ' the name set here has to match that.
        pFLayer.Name = pFLayer.FeatureClass.AliasName

        Adjacency.MapControl1.AddLayer(pFLayer)
        Return True

ErrorHandler:
        Dim strMessage As String
        strMessage = "Find Adjacent Neighbors: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
        Return False

    End Function

End Module
