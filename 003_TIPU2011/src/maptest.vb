' Declares the public class Maptest, which has no members, after importing ArcGIS namespaces.
Imports ESRI
Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.SpatialAnalystTools
Imports ESRI.ArcGIS.PublisherTools
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.SystemUI
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.Catalog
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.Geoprocessing
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.ConversionTools
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.esriSystem.IName

Public Class Maptest

End Class
