' Stand-in for DAO (Data Access Objects) on the Jet stand-in engine (Engine.vb): the members the programs call.
' A Recordset is a dynaset over the rows of a table (or of a select's result); RecordCount counts all of them.
Namespace DAO
    Public Enum RecordsetTypeEnum
        dbOpenDynaset = 2
    End Enum

    Public Enum DataTypeEnum
        dbInteger = 3
        dbDouble = 7
    End Enum

    Public Enum UpdateTypeEnum
        dbUpdateRegular = 1
    End Enum

    Public Class DBEngine
        Public ReadOnly Property Workspaces(ByVal Index As Integer) As Workspace
            Get
                Return New Workspace()
            End Get
        End Property

        Public Function OpenDatabase(ByVal Name As String) As Database
            Return New Database(Name, Jet.Engine.Open(Name))
        End Function

        ' The locale string (";LANGID=…") only sets the collating order: text is compared without regard to case.
        Public Function CreateDatabase(ByVal Name As String, ByVal Locale As String) As Database
            Return New Database(Name, Jet.Engine.Create(Name))
        End Function
    End Class

    Public Class DBEngineClass
        Inherits DBEngine
    End Class

    Public Class Workspace
        Public Function OpenDatabase(ByVal Name As String) As Database
            Return New Database(Name, Jet.Engine.Open(Name))
        End Function
    End Class

    Public Class Database
        Private ReadOnly data As DataSet
        Private ReadOnly opened As New List(Of Recordset)

        Friend Sub New(ByVal fileName As String, ByVal data As DataSet)
            Name = fileName
            Me.data = data
        End Sub

        Public ReadOnly Property Name As String

        Public ReadOnly Property TableDefs As TableDefs
            Get
                Return New TableDefs(data)
            End Get
        End Property

        Public ReadOnly Property Recordsets As Recordset()
            Get
                Return opened.ToArray()
            End Get
        End Property

        ' Name is a table or a select statement. A missing table raises error 3078.
        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As RecordsetTypeEnum = RecordsetTypeEnum.dbOpenDynaset) As Recordset
            Dim table As DataTable
            If Name.TrimStart().StartsWith("select", StringComparison.OrdinalIgnoreCase) Then
                table = Jet.Engine.Query(data, Name)
            Else
                table = Jet.Engine.Table(data, Name)
            End If
            Dim rs As New Recordset(data, table)
            opened.Add(rs)
            Return rs
        End Function

        Public Function CreateTableDef(ByVal Name As String) As TableDef
            Return New TableDef(New DataTable(Name))
        End Function

        ' Closing a database closes its recordsets.
        Public Sub Close()
            For Each rs In opened
                rs.Close()
            Next
            opened.Clear()
        End Sub
    End Class

    Public Class TableDefs
        Implements IEnumerable

        Private ReadOnly data As DataSet

        Friend Sub New(ByVal data As DataSet)
            Me.data = data
        End Sub

        ' A missing table raises error 3265.
        Default Public ReadOnly Property Item(ByVal Name As String) As TableDef
            Get
                Dim table = Jet.Engine.FindTable(data, Name)
                If table Is Nothing Then Jet.Engine.Fail(3265, "Item not found in this collection.")
                Return New TableDef(table)
            End Get
        End Property

        Public Sub Append(ByVal td As TableDef)
            If Jet.Engine.FindTable(data, td.Name) IsNot Nothing Then Jet.Engine.Fail(3010, "Table '" & td.Name & "' already exists.")
            data.Tables.Add(td.table)
            Jet.Engine.Save(data)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return data.Tables.Cast(Of DataTable)().Select(Function(t) New TableDef(t)).GetEnumerator()
        End Function
    End Class

    Public Class TableDef
        Friend ReadOnly table As DataTable

        Friend Sub New(ByVal table As DataTable)
            Me.table = table
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return table.TableName
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Nothing, table)
            End Get
        End Property

        Public Function CreateField(ByVal Name As String, ByVal Type As DataTypeEnum) As Field
            Return New Field(Nothing, New DataColumn(Name, If(Type = DataTypeEnum.dbInteger, GetType(Short), GetType(Double))))
        End Function
    End Class

    ' The fields of a recordset (Item gives the field of the current row) or of a table definition (Append adds a column).
    Public Class Fields
        Private ReadOnly rs As Recordset
        Private ReadOnly table As DataTable

        Friend Sub New(ByVal rs As Recordset, ByVal table As DataTable)
            Me.rs = rs
            Me.table = table
        End Sub

        ' A missing field raises error 3265.
        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                Return New Field(rs, Jet.Engine.Column(table, Name))
            End Get
        End Property

        Public Sub Append(ByVal f As Field)
            f.column.AllowDBNull = Not f.Required
            table.Columns.Add(f.column)
        End Sub
    End Class

    ' A field converts to its value, so a late-bound rs!F1 can be assigned to a number.
    Public Class Field
        Implements IConvertible

        Private ReadOnly rs As Recordset
        Friend ReadOnly column As DataColumn

        Friend Sub New(ByVal rs As Recordset, ByVal column As DataColumn)
            Me.rs = rs
            Me.column = column
        End Sub

        Public Property Required As Boolean

        Public Property Value As Object
            Get
                Return rs.Row()(column)
            End Get
            Set(ByVal value As Object)
                rs.Row()(column) = If(value, DBNull.Value)
            End Set
        End Property

        Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
            Return Convert.GetTypeCode(Value)
        End Function
        Public Function ToBoolean(ByVal provider As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
            Return Convert.ToBoolean(Value, provider)
        End Function
        Public Function ToByte(ByVal provider As IFormatProvider) As Byte Implements IConvertible.ToByte
            Return Convert.ToByte(Value, provider)
        End Function
        Public Function ToChar(ByVal provider As IFormatProvider) As Char Implements IConvertible.ToChar
            Return Convert.ToChar(Value, provider)
        End Function
        Public Function ToDateTime(ByVal provider As IFormatProvider) As Date Implements IConvertible.ToDateTime
            Return Convert.ToDateTime(Value, provider)
        End Function
        Public Function ToDecimal(ByVal provider As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
            Return Convert.ToDecimal(Value, provider)
        End Function
        Public Function ToDouble(ByVal provider As IFormatProvider) As Double Implements IConvertible.ToDouble
            Return Convert.ToDouble(Value, provider)
        End Function
        Public Function ToInt16(ByVal provider As IFormatProvider) As Short Implements IConvertible.ToInt16
            Return Convert.ToInt16(Value, provider)
        End Function
        Public Function ToInt32(ByVal provider As IFormatProvider) As Integer Implements IConvertible.ToInt32
            Return Convert.ToInt32(Value, provider)
        End Function
        Public Function ToInt64(ByVal provider As IFormatProvider) As Long Implements IConvertible.ToInt64
            Return Convert.ToInt64(Value, provider)
        End Function
        Public Function ToSByte(ByVal provider As IFormatProvider) As SByte Implements IConvertible.ToSByte
            Return Convert.ToSByte(Value, provider)
        End Function
        Public Function ToSingle(ByVal provider As IFormatProvider) As Single Implements IConvertible.ToSingle
            Return Convert.ToSingle(Value, provider)
        End Function
        Public Overloads Function ToString(ByVal provider As IFormatProvider) As String Implements IConvertible.ToString
            Return Convert.ToString(Value, provider)
        End Function
        Public Function ToType(ByVal conversionType As System.Type, ByVal provider As IFormatProvider) As Object Implements IConvertible.ToType
            Return Convert.ChangeType(Value, conversionType, provider)
        End Function
        Public Function ToUInt16(ByVal provider As IFormatProvider) As UShort Implements IConvertible.ToUInt16
            Return Convert.ToUInt16(Value, provider)
        End Function
        Public Function ToUInt32(ByVal provider As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
            Return Convert.ToUInt32(Value, provider)
        End Function
        Public Function ToUInt64(ByVal provider As IFormatProvider) As ULong Implements IConvertible.ToUInt64
            Return Convert.ToUInt64(Value, provider)
        End Function
    End Class

    Public Class Recordset
        Private ReadOnly data As DataSet
        Private ReadOnly table As DataTable
        Private records As List(Of DataRow)
        Private position As Integer
        Private deleted As Boolean
        Private added As DataRow

        Friend Sub New(ByVal data As DataSet, ByVal table As DataTable)
            Me.data = data
            Me.table = table
            records = table.Select().ToList()
        End Sub

        ' The row that Fields read and write: the new row after AddNew, else the current row.
        Friend Function Row() As DataRow
            If records Is Nothing Then Jet.Engine.Fail(3420, "Object invalid or no longer set.")
            If added IsNot Nothing Then Return added
            If deleted OrElse EOF Then Jet.Engine.Fail(3021, "No current record.")
            Return records(position)
        End Function

        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                Return Fields(Name)
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me, table)
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return records.Count
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return position >= records.Count
            End Get
        End Property

        Public Sub MoveFirst()
            MoveTo(0)
        End Sub

        Public Sub MoveLast(Optional ByVal Options As Integer = 0)
            MoveTo(records.Count - 1)
        End Sub

        Public Sub MoveNext()
            If EOF Then Jet.Engine.Fail(3021, "No current record.")
            position = If(deleted, position, position + 1)
            deleted = False
        End Sub

        Public Sub Move(ByVal Rows As Integer)
            position = Math.Min(Math.Max(position + Rows, 0), records.Count)
            deleted = False
        End Sub

        Private Sub MoveTo(ByVal index As Integer)
            If records.Count = 0 Then Jet.Engine.Fail(3021, "No current record.")
            position = index
            deleted = False
            added = Nothing
        End Sub

        Public Sub FindFirst(ByVal Criteria As String)
            Dim found = table.Select(Criteria)
            For i = 0 To records.Count - 1
                If found.Contains(records(i)) Then
                    MoveTo(i)
                    Exit Sub
                End If
            Next
        End Sub

        Public Sub AddNew()
            If records Is Nothing Then Jet.Engine.Fail(3420, "Object invalid or no longer set.")
            added = table.NewRow()
        End Sub

        Public Sub Edit()
            Row()
        End Sub

        ' Adds the new row or keeps the edited one, and saves the file.
        Public Sub Update(Optional ByVal UpdateType As Integer = UpdateTypeEnum.dbUpdateRegular, Optional ByVal Force As Boolean = False)
            If added IsNot Nothing Then
                table.Rows.Add(added)
                records.Add(added)
                added = Nothing
            End If
            Jet.Engine.Save(data)
        End Sub

        Public Sub Delete()
            Row().Delete()
            records.RemoveAt(position)
            deleted = True
            Jet.Engine.Save(data)
        End Sub

        Public Sub Close()
            records = Nothing
        End Sub
    End Class
End Namespace
