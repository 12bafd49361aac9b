' Part of the model-engine stand-ins (see Program.vb): reading and writing the text and binary files of the
' working folder.

Module Files

    ''' <summary>
    ''' Finds a file of the working folder whatever the case of its name, since the programs spell some names
    ''' in two cases. A missing file raises an error, which ends the engine with exit code 1.
    ''' </summary>
    Function Find(ByVal name As String) As String
        If File.Exists(name) Then Return name
        For Each candidate As String In Directory.GetFiles(".")
            If String.Equals(Path.GetFileName(candidate), name, StringComparison.OrdinalIgnoreCase) Then Return candidate
        Next
        Throw New FileNotFoundException("Input file not found: " & name)
    End Function

    Function ReadLines(ByVal name As String) As String()
        Return File.ReadAllLines(Find(name))
    End Function

    ''' <summary>The line at a 0-based index, or "" past the end of the file.</summary>
    Function LineAt(ByVal lines As String(), ByVal index As Integer) As String
        If index < lines.Length Then Return lines(index)
        Return ""
    End Function

    ''' <summary>The trimmed text of a fixed-width field starting at a 1-based column.</summary>
    Function Field(ByVal line As String, ByVal column As Integer, ByVal width As Integer) As String
        If column > line.Length Then Return ""
        Return line.Substring(column - 1, Math.Min(width, line.Length - column + 1)).Trim()
    End Function

    ''' <summary>A number written as text; blank text is 0 and anything else that is not a number is an error.</summary>
    Function Number(ByVal text As String) As Double
        text = text.Trim()
        If text = "" Then Return 0
        Return Double.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    Function NumberAt(ByVal line As String, ByVal column As Integer, ByVal width As Integer) As Double
        Return Number(Field(line, column, width))
    End Function

    ''' <summary>The text after the first colon of a "label: value" line.</summary>
    Function AfterColon(ByVal line As String) As String
        Return line.Substring(line.IndexOf(":"c) + 1).Trim()
    End Function

    ''' <summary>
    ''' A number in at most width characters: four decimals, fewer when they do not fit, scientific notation
    ''' when no fixed form fits.
    ''' </summary>
    Function Fixed(ByVal value As Double, ByVal width As Integer) As String
        Dim text As String
        For decimals As Integer = 4 To 0 Step -1
            text = Math.Round(value, decimals).ToString("F" & decimals, CultureInfo.InvariantCulture)
            If text.Length <= width Then Return text
        Next
        Return value.ToString("0.0E+00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A plain number with at most the given decimals, as the CSV outputs and reports write it.</summary>
    Function Plain(ByVal value As Double, Optional ByVal decimals As Integer = 2) As String
        Return Math.Round(value, decimals).ToString("0.####", CultureInfo.InvariantCulture)
    End Function

    Function Sum(ByVal values() As Double) As Double
        Dim total As Double = 0
        For Each v As Double In values
            total += v
        Next
        Return total
    End Function

    ''' <summary>Writes text right-aligned into the field of a line that starts at a 1-based column.</summary>
    Function Place(ByVal line As String, ByVal column As Integer, ByVal width As Integer, ByVal text As String) As String
        Return line.PadRight(column - 1).Substring(0, column - 1) & text.PadLeft(width)
    End Function

End Module

''' <summary>
''' A zone table, the binary layout the engine stand-ins pass to each other in their .BIN files: Int32 row
''' count, Int32 column count, then for each row an Int32 zone number and the row's values as Doubles.
''' </summary>
Class ZoneTable
    Public Zone() As Integer
    Public Value(,) As Double

    Sub New(ByVal rows As Integer, ByVal columns As Integer)
        ReDim Zone(rows - 1)
        ReDim Value(rows - 1, columns - 1)
    End Sub

    ReadOnly Property Rows() As Integer
        Get
            Return Zone.Length
        End Get
    End Property

    ReadOnly Property Columns() As Integer
        Get
            Return Value.GetLength(1)
        End Get
    End Property

    Shared Function Load(ByVal name As String) As ZoneTable
        Using reader As New BinaryReader(File.OpenRead(Find(name)))
            Dim rows As Integer = reader.ReadInt32()
            Dim columns As Integer = reader.ReadInt32()
            If rows < 1 OrElse columns < 1 OrElse reader.BaseStream.Length <> 8 + CLng(rows) * (4 + 8 * columns) Then
                Throw New InvalidDataException(name & " is not a zone table")
            End If
            Dim table As New ZoneTable(rows, columns)
            For row As Integer = 0 To rows - 1
                table.Zone(row) = reader.ReadInt32()
                For column As Integer = 0 To columns - 1
                    table.Value(row, column) = reader.ReadDouble()
                Next
            Next
            Return table
        End Using
    End Function

    Sub Save(ByVal name As String)
        Using writer As New BinaryWriter(File.Create(name))
            writer.Write(Rows)
            writer.Write(Columns)
            For row As Integer = 0 To Rows - 1
                writer.Write(Zone(row))
                For column As Integer = 0 To Columns - 1
                    writer.Write(Value(row, column))
                Next
            Next
        End Using
    End Sub

End Class
