''' <summary>
''' Holds default ArcCatalog and ArcMap application instances, each created with New for
''' assembly-wide use.
''' </summary>
Module UpgradeSupport
    Friend esriArcCatalogApplication_definst As New ESRI.ArcGIS.ArcCatalog.ApplicationClass
    Friend esriArcMapApplication_definst As New ESRI.ArcGIS.ArcMap.ApplicationClass
End Module
