' Stand-in for the Microsoft Jet database engine, the one engine under the DAO, ADODB, Access and OleDb
' stand-ins. A database file (the .mdb path the code opens) is a System.Data.DataSet written as XML with
' its schema. Each file is read once per process and shared by every stand-in; each write is saved.
' SQL: the Jet forms the programs send (select with [brackets], where, order by, count(*) as alias,
' insert into ... values, '' escapes); text is compared without regard to case, as Jet does.
' A saved query is Jet SQL kept in the file under its name (the DataSet's ExtendedProperties); each ?
' in it takes the next parameter. The real .mdb's saved queries are not known, so the files hold none.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Calib2011")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Forecast2011")>

Namespace Jet
    Friend NotInheritable Class Engine
        Private Shared ReadOnly Files As New Dictionary(Of String, DataSet)
        Private Shared ReadOnly Paths As New Dictionary(Of DataSet, String)
        Private Shared ReadOnly SelectForm As New Regex("^\s*select\s+(?<list>.+?)\s+from\s+(?<table>\[[^\]]+\]|[^\s;]+)(?:\s+where\s+(?<where>.+?))?(?:\s+order\s+by\s+(?<order>.+?))?\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private Shared ReadOnly InsertForm As New Regex("^\s*insert\s+into\s+(?<table>\[[^\]]+\]|[^\s(]+)\s*\((?<columns>[^)]*)\)\s*values\s*\((?<values>.*)\)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private Shared ReadOnly CountForm As New Regex("^count\(\*\)\s+as\s+(?<alias>.+)$", RegexOptions.IgnoreCase)
        Private Shared ReadOnly Literal As New Regex("\s*('(?:[^']|'')*'|[^,]*?)\s*(?:,|$)")

        ' Raises a Jet error as DAO and ADO report it (Err.Number is the Jet error number).
        Friend Shared Sub Fail(ByVal number As Integer, ByVal description As String)
            Throw New COMException(description, &H800A0000 Or number)
        End Sub

        Private Shared Function FullPath(ByVal filePath As String) As String
            Return Path.GetFullPath(filePath.Trim().Replace("\"c, Path.DirectorySeparatorChar))
        End Function

        ' The Data Source of an OLE DB connection string names the file.
        Friend Shared Function DataSource(ByVal connectionString As String) As String
            Return Regex.Match(connectionString, "Data Source\s*=\s*([^;]+)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
        End Function

        Friend Shared Function Open(ByVal filePath As String) As DataSet
            Dim fileName = FullPath(filePath)
            Dim data As DataSet = Nothing
            If Not File.Exists(fileName) Then Fail(3024, "Could not find file '" & filePath & "'.")
            If Files.TryGetValue(fileName, data) Then Return data
            data = New DataSet()
            data.ReadXml(fileName, XmlReadMode.ReadSchema)
            Return Keep(fileName, data)
        End Function

        Friend Shared Function Create(ByVal filePath As String) As DataSet
            Dim fileName = FullPath(filePath)
            If File.Exists(fileName) Then Fail(3204, "Database already exists.")
            Dim data = Keep(fileName, New DataSet("Database"))
            Save(data)
            Return data
        End Function

        Private Shared Function Keep(ByVal fileName As String, ByVal data As DataSet) As DataSet
            data.CaseSensitive = False
            For Each table As DataTable In data.Tables
                table.CaseSensitive = False
            Next
            Files(fileName) = data
            Paths(data) = fileName
            Return data
        End Function

        Friend Shared Sub Save(ByVal data As DataSet)
            data.AcceptChanges()
            data.WriteXml(Paths(data), XmlWriteMode.WriteSchema)
        End Sub

        Friend Shared Function Name(ByVal text As String) As String
            Return text.Trim().TrimStart("["c).TrimEnd("]"c)
        End Function

        ' The table of that name, or Nothing. Names are compared without regard to case.
        Friend Shared Function FindTable(ByVal data As DataSet, ByVal tableName As String) As DataTable
            For Each table As DataTable In data.Tables
                If String.Equals(table.TableName, Name(tableName), StringComparison.OrdinalIgnoreCase) Then Return table
            Next
            Return Nothing
        End Function

        Friend Shared Function Table(ByVal data As DataSet, ByVal tableName As String) As DataTable
            Dim found = FindTable(data, tableName)
            If found Is Nothing Then NotFound(tableName)
            Return found
        End Function

        Private Shared Sub NotFound(ByVal objectName As String)
            Fail(3078, "The Microsoft Jet database engine cannot find the input table or query '" & Name(objectName) & "'. Make sure it exists and that its name is spelled correctly.")
        End Sub

        Friend Shared Function Column(ByVal table As DataTable, ByVal columnName As String) As DataColumn
            For Each found As DataColumn In table.Columns
                If String.Equals(found.ColumnName, Name(columnName), StringComparison.OrdinalIgnoreCase) Then Return found
            Next
            Fail(3265, "Item not found in this collection.")
            Return Nothing
        End Function

        ' The SQL of a saved query, with each ? replaced by the next parameter as a literal.
        Friend Shared Function SavedQuery(ByVal data As DataSet, ByVal queryName As String, ByVal parameters As IList) As String
            Dim sql = TryCast(data.ExtendedProperties(Name(queryName)), String)
            If sql Is Nothing Then NotFound(queryName)
            Dim bound As New StringBuilder()
            Dim quoted = False, index = 0
            For Each c In sql
                If c = "'"c Then quoted = Not quoted
                If c = "?"c AndAlso Not quoted Then
                    bound.Append(ToLiteral(parameters(index)))
                    index += 1
                Else
                    bound.Append(c)
                End If
            Next
            Return bound.ToString()
        End Function

        Private Shared Function ToLiteral(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return "Null"
            If TypeOf value Is String Then Return "'" & CStr(value).Replace("'", "''") & "'"
            Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Function

        Private Shared Function FromLiteral(ByVal text As String) As Object
            If text.StartsWith("'") Then Return text.Substring(1, text.Length - 2).Replace("''", "'")
            If String.Equals(text, "Null", StringComparison.OrdinalIgnoreCase) Then Return DBNull.Value
            If String.Equals(text, "True", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(text, "False", StringComparison.OrdinalIgnoreCase) Then Return Boolean.Parse(text)
            Return Double.Parse(text, CultureInfo.InvariantCulture)
        End Function

        ' Runs a select and returns its rows as a new table, columns in the order of the select list.
        Friend Shared Function Query(ByVal data As DataSet, ByVal sql As String) As DataTable
            Dim m = SelectForm.Match(sql)
            If Not m.Success Then Fail(3141, "The SELECT statement includes a reserved word or an argument name that is misspelled or missing, or the punctuation is incorrect.")
            Dim source = Table(data, m.Groups("table").Value)
            Dim rows = source.Select(m.Groups("where").Value, m.Groups("order").Value)
            Dim result As New DataTable(source.TableName)
            Dim columns As New List(Of DataColumn)
            For Each item In m.Groups("list").Value.Split(","c)
                Dim count = CountForm.Match(item.Trim())
                If count.Success Then
                    result.Columns.Add(Name(count.Groups("alias").Value), GetType(Integer))
                    result.Rows.Add(rows.Length)
                    Return result
                ElseIf item.Trim() = "*" Then
                    columns.AddRange(source.Columns.Cast(Of DataColumn)())
                Else
                    columns.Add(Column(source, item))
                End If
            Next
            For Each c In columns
                result.Columns.Add(c.ColumnName, c.DataType)
            Next
            For Each row In rows
                result.Rows.Add(columns.Select(Function(c) row(c)).ToArray())
            Next
            Return result
        End Function

        ' Runs an insert, saves the file and returns the number of rows added.
        Friend Shared Function Execute(ByVal data As DataSet, ByVal sql As String) As Integer
            Dim m = InsertForm.Match(sql)
            If Not m.Success Then Fail(3129, "Invalid SQL statement; expected 'DELETE', 'INSERT', 'PROCEDURE', 'SELECT', or 'UPDATE'.")
            Dim target = Table(data, m.Groups("table").Value)
            Dim names = m.Groups("columns").Value.Split(","c)
            Dim values = Literal.Matches(m.Groups("values").Value)
            Dim row = target.NewRow()
            For i = 0 To names.Length - 1
                row(Column(target, names(i))) = FromLiteral(values(i).Groups(1).Value)
            Next
            target.Rows.Add(row)
            Save(data)
            Return 1
        End Function
    End Class
End Namespace
