' Stand-in for ArcGIS's map layers and the map control (ESRI.ArcGIS.Carto, .Controls): the control draws
' nothing; it keeps the layers added to its map in order.
Namespace ESRI.ArcGIS.Carto

    Public Interface ILayer
        Property Name As String
    End Interface

    Public Interface IFeatureLayer
        Inherits ILayer
        Property FeatureClass As ESRI.ArcGIS.Geodatabase.IFeatureClass
    End Interface

    Public Interface IMap
        ReadOnly Property LayerCount As Integer
        ReadOnly Property Layer(ByVal Index As Integer) As ILayer
    End Interface

    Public Interface IActiveView
        ReadOnly Property FocusMap As IMap
    End Interface

    ''' <summary>A layer of features; as a table it has the fields of its feature class.</summary>
    Public Class FeatureLayer
        Implements IFeatureLayer, ESRI.ArcGIS.Geodatabase.ITable

        Public Property Name As String = "" Implements ILayer.Name
        Public Property FeatureClass As ESRI.ArcGIS.Geodatabase.IFeatureClass Implements IFeatureLayer.FeatureClass

        Public Function CreateRowBuffer() As ESRI.ArcGIS.Geodatabase.IRowBuffer Implements ESRI.ArcGIS.Geodatabase.ITable.CreateRowBuffer
            Return CType(FeatureClass.Fields, ESRI.ArcGIS.Geodatabase.IRowBuffer)
        End Function
    End Class

    Friend Class LayerMap
        Implements IMap, IActiveView

        Friend ReadOnly Layers As New List(Of ILayer)

        Public ReadOnly Property LayerCount As Integer Implements IMap.LayerCount
            Get
                Return Layers.Count
            End Get
        End Property

        Public ReadOnly Property Layer(ByVal Index As Integer) As ILayer Implements IMap.Layer
            Get
                Return Layers(Index)
            End Get
        End Property

        Public ReadOnly Property FocusMap As IMap Implements IActiveView.FocusMap
            Get
                Return Me
            End Get
        End Property
    End Class

End Namespace

Namespace ESRI.ArcGIS.Controls

    Public Class MapControl
        Inherits System.Windows.Forms.Control

        Private ReadOnly map As New ESRI.ArcGIS.Carto.LayerMap

        ''' <summary>Adds the layer on top of the map (index 0), as the real control does.</summary>
        Public Sub AddLayer(ByVal Layer As ESRI.ArcGIS.Carto.ILayer, Optional ByVal toIndex As Integer = 0)
            map.Layers.Insert(toIndex, Layer)
        End Sub

        Public ReadOnly Property ActiveView As ESRI.ArcGIS.Carto.IActiveView
            Get
                Return map
            End Get
        End Property
    End Class

End Namespace
