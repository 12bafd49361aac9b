' Stand-in for ArcGIS's geoprocessing tools (ESRI.ArcGIS.Geoprocessor, .DataManagementTools, .ConversionTools).
' A file geodatabase (a folder named *.gdb) keeps each table as <name>.xml, a DataTable written with its schema.
' TableToTable reads a CSV whose first line names the fields; a field whose values are all numbers is a Double.
Namespace ESRI.ArcGIS.Geoprocessor

    Public Interface IGPProcess
        ReadOnly Property ToolName As String
    End Interface

    Public Class Geoprocessor
        Private ReadOnly messages As New List(Of String)

        ''' <summary>True when the dataset (a file, a folder or a geodatabase table) is there.</summary>
        Public Function Exists(ByVal inputValue As Object, ByRef dataType As Object) As Boolean
            Dim path As String = LocalPath(inputValue)
            Return IO.File.Exists(path) OrElse IO.Directory.Exists(path) OrElse IO.File.Exists(path & ".xml")
        End Function

        ''' <summary>Runs the tool; a failure is kept in the messages and raised, as the real call does.</summary>
        Public Function Execute(ByVal process As IGPProcess, ByVal trackCancel As Object) As Object
            messages.Clear()
            messages.Add("Executing: " & process.ToolName)
            Try
                If TypeOf process Is ESRI.ArcGIS.DataManagementTools.Delete Then
                    Dim table As String = LocalPath(CType(process, ESRI.ArcGIS.DataManagementTools.Delete).in_data) & ".xml"
                    If Not IO.File.Exists(table) Then Throw New IO.FileNotFoundException("Dataset does not exist: " & table)
                    IO.File.Delete(table)
                Else
                    RunTableToTable(CType(process, ESRI.ArcGIS.ConversionTools.TableToTable))
                End If
            Catch ex As Exception
                messages.Add("ERROR: " & ex.Message)
                messages.Add("Failed to execute (" & process.ToolName & ").")
                Throw
            End Try
            messages.Add("Succeeded: " & process.ToolName)
            Return Nothing
        End Function

        Public Function GetMessages(ByRef severity As Object) As String
            Return String.Join(vbCrLf, messages)
        End Function

        Private Shared Sub RunTableToTable(ByVal tool As ESRI.ArcGIS.ConversionTools.TableToTable)
            Dim folder As String = LocalPath(tool.out_path)
            If Not IO.Directory.Exists(folder) Then Throw New IO.DirectoryNotFoundException("Output location does not exist: " & folder)
            Dim target As String = IO.Path.Combine(folder, CStr(tool.out_name) & ".xml")
            If IO.File.Exists(target) Then Throw New IO.IOException("Output table already exists: " & target)

            Dim lines As New List(Of String())
            For Each line As String In IO.File.ReadAllLines(LocalPath(tool.in_rows))
                If line.Trim() <> "" Then lines.Add(line.Split(","c))
            Next
            If lines.Count = 0 Then Throw New IO.InvalidDataException("The input table has no field names.")

            Dim table As New Data.DataTable(CStr(tool.out_name))
            For c As Integer = 0 To lines(0).Length - 1
                Dim numeric As Boolean = True
                For r As Integer = 1 To lines.Count - 1
                    Dim value As Double
                    If c < lines(r).Length AndAlso Not Double.TryParse(lines(r)(c), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, value) Then numeric = False
                Next
                table.Columns.Add(lines(0)(c).Trim(), If(numeric, GetType(Double), GetType(String)))
            Next
            For r As Integer = 1 To lines.Count - 1
                Dim row As Data.DataRow = table.NewRow()
                For c As Integer = 0 To Math.Min(lines(r).Length, table.Columns.Count) - 1
                    If table.Columns(c).DataType Is GetType(Double) Then
                        row(c) = Double.Parse(lines(r)(c), Globalization.CultureInfo.InvariantCulture)
                    Else
                        row(c) = lines(r)(c)
                    End If
                Next
                table.Rows.Add(row)
            Next
            table.WriteXml(target, Data.XmlWriteMode.WriteSchema)
        End Sub

        ''' <summary>Windows paths of the callers, with \ as separator, as paths of this machine.</summary>
        Friend Shared Function LocalPath(ByVal path As Object) As String
            Return CStr(path).Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function
    End Class

End Namespace

Namespace ESRI.ArcGIS.DataManagementTools

    Public Class Delete
        Implements ESRI.ArcGIS.Geoprocessor.IGPProcess

        Public in_data As Object

        Public Sub New(ByVal in_data As Object)
            Me.in_data = in_data
        End Sub

        Public ReadOnly Property ToolName As String Implements ESRI.ArcGIS.Geoprocessor.IGPProcess.ToolName
            Get
                Return "Delete"
            End Get
        End Property
    End Class

End Namespace

Namespace ESRI.ArcGIS.ConversionTools

    Public Class TableToTable
        Implements ESRI.ArcGIS.Geoprocessor.IGPProcess

        Public in_rows As Object
        Public out_path As Object
        Public out_name As Object

        Public Sub New(ByVal in_rows As Object, ByVal out_path As Object, ByVal out_name As Object)
            Me.in_rows = in_rows
            Me.out_path = out_path
            Me.out_name = out_name
        End Sub

        Public ReadOnly Property ToolName As String Implements ESRI.ArcGIS.Geoprocessor.IGPProcess.ToolName
            Get
                Return "TableToTable"
            End Get
        End Property
    End Class

End Namespace
