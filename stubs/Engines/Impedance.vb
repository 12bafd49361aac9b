' Part of the model-engine stand-ins (see Program.vb): IMPD.EXE, run by Forecast's P7_23 in DATA.

Module Impedance

    ''' <summary>
    ''' Reads the zone-to-zone impedances of IMPD.TXT (one line per pair, origin by origin; the value from
    ''' character 11) for the zone count of impsettings.txt (or the square root of the line count when that file
    ''' is absent). Writes IMPD.BIN and impsetout.txt: smallest, largest and average impedance, then the top
    ''' 4x4 and the bottom 4x4 corners of the table, 4 values in 8 columns from column 9, each as Whole keeps it.
    ''' </summary>
    Sub Impd()
        Dim lines() As String = Array.FindAll(ReadLines("IMPD.TXT"), Function(line) line.Trim() <> "")
        Dim zones As Integer = CInt(Math.Sqrt(lines.Length))
        If File.Exists("impsettings.txt") Then zones = CInt(Number(LineAt(ReadLines("impsettings.txt"), 0)))
        If zones < 1 OrElse lines.Length < zones * zones Then Throw New InvalidDataException("IMPD.TXT does not hold " & zones & " x " & zones & " impedances")
        Dim table As New ZoneTable(zones, zones)
        Dim smallest As Double = Double.MaxValue, largest As Double = Double.MinValue, total As Double = 0
        For origin As Integer = 0 To zones - 1
            table.Zone(origin) = origin + 1
            For destination As Integer = 0 To zones - 1
                Dim line As String = lines(origin * zones + destination)
                Dim value As Double = Number(Field(line, 11, line.Length))
                table.Value(origin, destination) = value
                smallest = Math.Min(smallest, value)
                largest = Math.Max(largest, value)
                total += value
            Next
        Next
        Dim summary As New List(Of String) From {
            "SMALLEST IMPEDANCE = " & Whole(smallest),
            "LARGEST IMPEDANCE = " & Whole(largest),
            "AVERAGE IMPEDANCE = " & Whole(total / (zones * zones))}
        Dim corner As Integer = Math.Min(4, zones)
        For Each first As Integer In New Integer() {0, zones - corner}
            For origin As Integer = first To first + corner - 1
                Dim line As String = CStr(origin + 1).PadLeft(8)
                For destination As Integer = first To first + corner - 1
                    line &= Whole(table.Value(origin, destination)).PadLeft(8)
                Next
                summary.Add(line)
            Next
        Next
        table.Save("IMPD.BIN")
        File.WriteAllLines("impsetout.txt", summary)
    End Sub

    ''' <summary>A value as the programs keep the user's entry (DoubleToInteger): the whole part, or all of it when that is 0.</summary>
    Function Whole(ByVal value As Double) As String
        Dim text As String = Plain(If(value < 1, value, Math.Floor(value)))
        Return If(text.StartsWith("0."), text, text.Split("."c)(0))
    End Function

End Module
