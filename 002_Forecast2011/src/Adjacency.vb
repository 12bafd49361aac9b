''' <summary>
''' Hidden form that hosts the map control on which Map It loads the Zone shapefile
''' (Shapefiles.LoadZonesShapefile); SelectZoneForm and ComputeDensities read the layer from it.
''' </summary>
Friend Class Adjacency
    Inherits System.Windows.Forms.Form
End Class
