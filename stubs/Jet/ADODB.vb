' Stand-in for ADO (ADODB) on the Jet stand-in engine (Engine.vb): the members the programs call.
' The Data Source of the connection string names the database file.
Namespace ADODB
    Public Class Connection
        Friend data As DataSet

        Public Property ConnectionString As String

        Public Sub Open(Optional ByVal ConnectionString As String = Nothing)
            If ConnectionString IsNot Nothing Then Me.ConnectionString = ConnectionString
            data = Jet.Engine.Open(Jet.Engine.DataSource(Me.ConnectionString))
        End Sub

        Public Sub Execute(ByVal CommandText As String)
            Jet.Engine.Execute(data, CommandText)
        End Sub

        Public Sub Close()
            data = Nothing
        End Sub
    End Class

    ' A forward-only recordset over the rows of a select.
    Public Class Recordset
        Friend rows As DataTable
        Friend position As Integer

        Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection)
            rows = Jet.Engine.Query(ActiveConnection.data, Source)
            position = 0
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return position >= rows.Rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            position += 1
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Public Sub Close()
            rows = Nothing
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(rows Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property
    End Class

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Fields
        Private ReadOnly rs As Recordset

        Friend Sub New(ByVal rs As Recordset)
            Me.rs = rs
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As String) As Field
            Get
                Return New Field(rs, Jet.Engine.Column(rs.rows, Index))
            End Get
        End Property
    End Class

    Public Class Field
        Private ReadOnly rs As Recordset
        Private ReadOnly column As DataColumn

        Friend Sub New(ByVal rs As Recordset, ByVal column As DataColumn)
            Me.rs = rs
            Me.column = column
        End Sub

        Public ReadOnly Property Value As Object
            Get
                If rs.EOF Then Jet.Engine.Fail(3021, "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
                Return rs.rows.Rows(rs.position)(column)
            End Get
        End Property
    End Class
End Namespace
