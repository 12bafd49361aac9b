''' <summary>
''' Base of the data-access classes. It holds one OleDb connection to an Access database and one
''' command, which runs the saved query named by SQL with the parameters added to it in order.
''' </summary>
Public Class TelumDABase
    Implements IDisposable

    Protected SQL As String
    Protected Command As OleDb.OleDbCommand
    Private ReadOnly Connection As OleDb.OleDbConnection

    Public Sub New(ByVal databasePath As String)
        Connection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & databasePath)
    End Sub

    Protected Sub OpenConnection()
        Connection.Open()
    End Sub

    ''' <summary>
    ''' Starts a new command for the saved query in SQL, with no parameters.
    ''' </summary>
    Protected Sub InitializeCommand()
        Command = New OleDb.OleDbCommand(SQL, Connection)
        Command.CommandType = CommandType.StoredProcedure
    End Sub

    Protected Sub AddParameter(ByVal name As String, ByVal type As OleDb.OleDbType, ByVal size As Integer, ByVal value As Object)
        Command.Parameters.Add(name, type, size).Value = value
    End Sub

    ''' <summary>
    ''' Fills table tableName of ds from the saved query in SQL. The command that InitializeCommand
    ''' started for it is kept with its parameters; otherwise a new one is started.
    ''' </summary>
    Protected Sub FillDataSet(ByVal ds As DataSet, ByVal tableName As String)
        If Command Is Nothing OrElse Command.CommandText <> SQL Then InitializeCommand()
        Dim adapter As New OleDb.OleDbDataAdapter(Command)
        adapter.Fill(ds, tableName)
    End Sub

    ''' <summary>
    ''' Runs the saved query and returns the number of rows it changed.
    ''' </summary>
    Protected Function ExecuteStoredProcedure() As Integer
        OpenConnection()
        Return Command.ExecuteNonQuery()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Connection.Close()
    End Sub

End Class
