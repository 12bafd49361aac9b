' Stand-in for System.Data.OleDb with the Jet provider, on the Jet stand-in engine (Jet.dll, Engine.vb).
' Mono's OleDb is not implemented, so this is source compiled into the program: its types win over the
' framework's. The Data Source of the connection string names the database file.
' A command of type StoredProcedure runs the saved query of that name; each ? in the query's SQL takes the
' next parameter, by position as in OleDb. A saved Access query's body lives in the real .mdb and cannot be
' known: the stand-in's files hold none, so such a command raises Jet's error 3078 (query not found),
' as Jet does for a query missing from the database.
Namespace Global.System.Data.OleDb
    Public Enum OleDbType
        [Integer] = 3
        VarChar = 200
    End Enum

    Public Class OleDbConnection
        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String

        Friend ReadOnly Property Data As DataSet
            Get
                Return Global.Jet.Engine.Open(Global.Jet.Engine.DataSource(ConnectionString))
            End Get
        End Property

        ' Opening checks that the database file is there.
        Public Sub Open()
            Dim opened = Data
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
            Dim parameter As New OleDbParameter()
            Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class OleDbCommand
        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
        Public Property CommandType As CommandType
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Private Function Sql() As String
            If CommandType <> CommandType.StoredProcedure Then Return CommandText
            Return Global.Jet.Engine.SavedQuery(Connection.Data, CommandText, Parameters.ConvertAll(Function(p) p.Value))
        End Function

        Friend Function Result() As DataTable
            Return Global.Jet.Engine.Query(Connection.Data, Sql())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Global.Jet.Engine.Execute(Connection.Data, Sql())
        End Function

        Public Function ExecuteScalar() As Object
            Dim table = Result()
            If table.Rows.Count = 0 Then Return Nothing
            Return table.Rows(0)(0)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.selectCommand = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim table = selectCommand.Result()
            table.TableName = srcTable
            dataSet.Merge(table)
            Return table.Rows.Count
        End Function

        ' Copies the rows of an ADO recordset, from its current row to the end, into the table.
        Public Function Fill(ByVal dataTable As DataTable, ByVal ADODBRecordSet As Object) As Integer
            Dim rs As Global.ADODB.Recordset = ADODBRecordSet
            Dim count = 0
            If dataTable.Columns.Count = 0 Then
                For Each column As DataColumn In rs.rows.Columns
                    dataTable.Columns.Add(column.ColumnName, column.DataType)
                Next
            End If
            Do Until rs.EOF
                dataTable.Rows.Add(rs.rows.Rows(rs.position).ItemArray)
                rs.MoveNext()
                count += 1
            Loop
            Return count
        End Function
    End Class
End Namespace
