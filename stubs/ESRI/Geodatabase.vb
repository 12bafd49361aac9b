' Stand-in for ArcGIS's data access (ESRI.ArcGIS.Geodatabase, .DataSourcesFile, .DataSourcesGDB, .Geometry).
' A shapefile workspace is a folder; OpenFeatureClass("Zone") reads Zone.shp with its attribute table Zone.dbf
' (through NetTopologySuite). Its fields are FID, Shape and the .dbf fields; a missing shapefile raises.
Namespace ESRI.ArcGIS.Geodatabase

    Public Interface IField
        ReadOnly Property Name As String
    End Interface

    Public Interface IFields
        ReadOnly Property FieldCount As Integer
        ReadOnly Property Field(ByVal Index As Integer) As IField
    End Interface

    Public Interface IRowBuffer
        ReadOnly Property Fields As IFields
    End Interface

    Public Interface ITable
        Function CreateRowBuffer() As IRowBuffer
    End Interface

    Public Interface IFeature
        ReadOnly Property OID As Integer
        ReadOnly Property Value(ByVal Index As Integer) As Object
        ReadOnly Property Shape As ESRI.ArcGIS.Geometry.IGeometry
    End Interface

    Public Interface IFeatureCursor
        Function NextFeature() As IFeature
    End Interface

    Public Interface IFeatureClass
        ReadOnly Property AliasName As String
        ReadOnly Property Fields As IFields
        Function FindField(ByVal Name As String) As Integer
        ''' <summary>All features in file order; a query filter is not part of this stand-in.</summary>
        Function Search(ByVal filter As Object, ByVal Recycling As Boolean) As IFeatureCursor
    End Interface

    Public Interface IWorkspace
        ReadOnly Property PathName As String
    End Interface

    Public Interface IFeatureWorkspace
        Function OpenFeatureClass(ByVal Name As String) As IFeatureClass
    End Interface

    Public Interface IWorkspaceFactory
        Function OpenFromFile(ByVal fileName As String, ByVal hWnd As Integer) As IWorkspace
    End Interface

    Friend Class FieldList
        Implements IFields, IField, IRowBuffer

        Private ReadOnly names As List(Of String)
        Private ReadOnly index As Integer

        Friend Sub New(ByVal names As List(Of String), Optional ByVal index As Integer = -1)
            Me.names = names
            Me.index = index
        End Sub

        Public ReadOnly Property FieldCount As Integer Implements IFields.FieldCount
            Get
                Return names.Count
            End Get
        End Property

        Public ReadOnly Property Field(ByVal Index As Integer) As IField Implements IFields.Field
            Get
                Return New FieldList(names, Index)
            End Get
        End Property

        Public ReadOnly Property Name As String Implements IField.Name
            Get
                Return names(index)
            End Get
        End Property

        Public ReadOnly Property Fields As IFields Implements IRowBuffer.Fields
            Get
                Return Me
            End Get
        End Property
    End Class

    Friend Class ShapefileFeatureClass
        Implements IFeatureClass

        Private Shared ReadOnly Resolution As New NetTopologySuite.Geometries.PrecisionModel(10000.0)
        Private ReadOnly name As String
        Friend ReadOnly FieldNames As New List(Of String) From {"FID", "Shape"}
        Private ReadOnly features As New List(Of ShapefileFeature)

        Friend Sub New(ByVal folder As String, ByVal name As String)
            Me.name = name
            Dim shp As String = IO.Path.Combine(folder, name & ".shp")
            If Not IO.File.Exists(shp) Then Throw New IO.FileNotFoundException("Cannot open feature class " & name & ": " & shp & " does not exist.", shp)
            Using reader = NetTopologySuite.IO.Esri.Shapefile.OpenRead(shp, Nothing)
                For Each field In reader.Fields
                    FieldNames.Add(field.Name)
                Next
                For Each f As NetTopologySuite.Features.Feature In reader
                    Dim values As New List(Of Object) From {features.Count, Nothing}
                    For i As Integer = 2 To FieldNames.Count - 1
                        values.Add(f.Attributes(FieldNames(i)))
                    Next
                    ' Coordinates are kept on a grid of 0.0001 units, the resolution of ArcGIS's default
                    ' spatial reference, so edges that meet within it are shared.
                    values(1) = New ESRI.ArcGIS.Geometry.Polygon(NetTopologySuite.Precision.GeometryPrecisionReducer.Reduce(f.Geometry, Resolution))
                    features.Add(New ShapefileFeature(values))
                Next
            End Using
        End Sub

        Public ReadOnly Property AliasName As String Implements IFeatureClass.AliasName
            Get
                Return name
            End Get
        End Property

        Public ReadOnly Property Fields As IFields Implements IFeatureClass.Fields
            Get
                Return New FieldList(FieldNames)
            End Get
        End Property

        Public Function FindField(ByVal Name As String) As Integer Implements IFeatureClass.FindField
            Return FieldNames.FindIndex(Function(n) String.Equals(n, Name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function Search(ByVal filter As Object, ByVal Recycling As Boolean) As IFeatureCursor Implements IFeatureClass.Search
            If filter IsNot Nothing Then Throw New NotSupportedException("Query filters are not part of the ArcGIS stand-in.")
            Return New FeatureCursor(features.GetEnumerator())
        End Function
    End Class

    Friend Class ShapefileFeature
        Implements IFeature

        Private ReadOnly values As List(Of Object)

        Friend Sub New(ByVal values As List(Of Object))
            Me.values = values
        End Sub

        Public ReadOnly Property OID As Integer Implements IFeature.OID
            Get
                Return CInt(values(0))
            End Get
        End Property

        Public ReadOnly Property Value(ByVal Index As Integer) As Object Implements IFeature.Value
            Get
                Return values(Index)
            End Get
        End Property

        Public ReadOnly Property Shape As ESRI.ArcGIS.Geometry.IGeometry Implements IFeature.Shape
            Get
                Return CType(values(1), ESRI.ArcGIS.Geometry.IGeometry)
            End Get
        End Property
    End Class

    Friend Class FeatureCursor
        Implements IFeatureCursor

        Private rows As List(Of ShapefileFeature).Enumerator

        Friend Sub New(ByVal rows As List(Of ShapefileFeature).Enumerator)
            Me.rows = rows
        End Sub

        Public Function NextFeature() As IFeature Implements IFeatureCursor.NextFeature
            If rows.MoveNext() Then Return rows.Current
            Return Nothing
        End Function
    End Class

End Namespace

Namespace ESRI.ArcGIS.DataSourcesFile

    Public Class ShapefileWorkspaceFactory
        Implements ESRI.ArcGIS.Geodatabase.IWorkspaceFactory

        Public Function OpenFromFile(ByVal fileName As String, ByVal hWnd As Integer) As ESRI.ArcGIS.Geodatabase.IWorkspace Implements ESRI.ArcGIS.Geodatabase.IWorkspaceFactory.OpenFromFile
            Dim folder As String = ESRI.ArcGIS.Geoprocessor.Geoprocessor.LocalPath(fileName)
            If Not IO.Directory.Exists(folder) Then Throw New IO.DirectoryNotFoundException("Cannot open workspace " & folder & ".")
            Return New ShapefileWorkspace(folder)
        End Function
    End Class

    Friend Class ShapefileWorkspace
        Implements ESRI.ArcGIS.Geodatabase.IWorkspace, ESRI.ArcGIS.Geodatabase.IFeatureWorkspace

        Private ReadOnly folder As String

        Friend Sub New(ByVal folder As String)
            Me.folder = folder
        End Sub

        Public ReadOnly Property PathName As String Implements ESRI.ArcGIS.Geodatabase.IWorkspace.PathName
            Get
                Return folder
            End Get
        End Property

        Public Function OpenFeatureClass(ByVal Name As String) As ESRI.ArcGIS.Geodatabase.IFeatureClass Implements ESRI.ArcGIS.Geodatabase.IFeatureWorkspace.OpenFeatureClass
            Return New ESRI.ArcGIS.Geodatabase.ShapefileFeatureClass(folder, Name)
        End Function
    End Class

End Namespace

Namespace ESRI.ArcGIS.DataSourcesGDB

    ''' <summary>Personal geodatabases (.mdb) are not part of this stand-in: opening one raises.</summary>
    Public Class AccessWorkspaceFactory
        Implements ESRI.ArcGIS.Geodatabase.IWorkspaceFactory

        Public Function OpenFromFile(ByVal fileName As String, ByVal hWnd As Integer) As ESRI.ArcGIS.Geodatabase.IWorkspace Implements ESRI.ArcGIS.Geodatabase.IWorkspaceFactory.OpenFromFile
            Throw New NotSupportedException("Personal geodatabases are not part of the ArcGIS stand-in: " & fileName)
        End Function
    End Class

End Namespace

Namespace ESRI.ArcGIS.Geometry

    Public Interface IGeometry
        ReadOnly Property IsEmpty As Boolean
    End Interface

    Public Interface IRelationalOperator
        ''' <summary>True when the boundaries meet and the interiors do not overlap.</summary>
        Function Touches(ByVal other As IGeometry) As Boolean
    End Interface

    Public Class Polygon
        Implements IGeometry, IRelationalOperator

        Private ReadOnly shape As NetTopologySuite.Geometries.Geometry

        Friend Sub New(ByVal shape As NetTopologySuite.Geometries.Geometry)
            Me.shape = shape
        End Sub

        Public ReadOnly Property IsEmpty As Boolean Implements IGeometry.IsEmpty
            Get
                Return shape Is Nothing OrElse shape.IsEmpty
            End Get
        End Property

        Public Function Touches(ByVal other As IGeometry) As Boolean Implements IRelationalOperator.Touches
            Return Not IsEmpty AndAlso Not other.IsEmpty AndAlso shape.Touches(CType(other, Polygon).shape)
        End Function
    End Class

End Namespace
