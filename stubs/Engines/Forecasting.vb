' Part of the model-engine stand-ins (see Program.vb): ATRMODT.EXE, run twice by Forecast's P7_3 in
' TELUM_SYS\FORECASTING\ATRMOD, and EMPALT.EXE, DRAMT.EXE and FCSTCNVT.EXE, run by Forecast's P7_8 in
' TELUM_SYS\FORECASTING once per forecast period.

Module Forecasting

    ''' <summary>
    ''' K-factors from the calibration residuals: (observed / estimated) ^ attenuation factor for each zone and
    ''' category, 1 where a category's input flag is 0 or a value is not positive. ATRMOD.CRD: zones 1-4,
    ''' RES_4_DRAM 9-12 (0 = employment, EKFAC.BIN; otherwise households, DKFAC.BIN), categories 13-16,
    ''' attenuation 25-31, input flags 32-59 (4 columns each) and 60-64.
    ''' </summary>
    Sub Atrmodt()
        Dim card As String = LineAt(ReadLines("ATRMOD.CRD"), 0)
        Dim zones As Integer = CInt(NumberAt(card, 1, 4))
        Dim household As Boolean = NumberAt(card, 9, 4) <> 0
        Dim categories As Integer = CInt(NumberAt(card, 13, 4))
        Dim attenuation As Double = NumberAt(card, 25, 7)
        If zones < 1 OrElse categories < 1 OrElse categories > 8 Then Throw New InvalidDataException("ATRMOD.CRD: bad zone or category count")
        Dim factors As New ZoneTable(zones, categories)
        Dim report As New List(Of String) From {card, If(household, "Household", "Employment") & " K-factors, attenuation " & Plain(attenuation, 4)}
        For z As Integer = 0 To zones - 1
            factors.Zone(z) = z + 1
        Next
        For n As Integer = 1 To categories
            Dim used As Boolean = NumberAt(card, 28 + 4 * n, If(n = 8, 5, 4)) <> 0
            For z As Integer = 0 To zones - 1
                factors.Value(z, n - 1) = 1
            Next
            If used Then
                ' Category 1's residuals are the copy the program makes as EMPRES.TXT / DRMRES.TXT.
                Dim name As String = If(household, "drmresh", "emprese") & n & ".bin"
                If n = 1 Then name = If(household, "DRMRES.TXT", "EMPRES.TXT")
                Dim lines() As String = Array.FindAll(ReadLines(name), Function(line) line.Trim() <> "")
                If lines.Length <> zones Then Throw New InvalidDataException(name & " does not hold one line per zone")
                For z As Integer = 0 To zones - 1
                    factors.Zone(z) = CInt(NumberAt(lines(z), 1, 5))
                    Dim observed As Double = NumberAt(lines(z), 6, 14), estimated As Double = NumberAt(lines(z), 21, 16)
                    If observed > 0 AndAlso estimated > 0 Then factors.Value(z, n - 1) = (observed / estimated) ^ attenuation
                Next
            End If
        Next
        For z As Integer = 0 To zones - 1
            Dim line As String = CStr(factors.Zone(z)).PadLeft(5)
            For n As Integer = 0 To categories - 1
                line &= Fixed(factors.Value(z, n), 9).PadLeft(10)
            Next
            report.Add(line)
        Next
        factors.Save(If(household, "DKFAC.BIN", "EKFAC.BIN"))
        File.WriteAllLines("ATRMOD.OUT", report)
    End Sub

    ''' <summary>
    ''' Employment forecast of one period. EMPAL.CRD: line 1 zones 1-5, categories 6-10, IFKFAC 21-25 (not 0 =
    ''' apply EKFAC.BIN); lines 7 on, one per category: Alpha Beta Emp Land Lambda in 8 columns each; then the
    ''' regional projection of each category in 10 columns (blank = the base total); then the constraint blocks
    ''' that IFCON (16-20) enables (see Constrain). The base is DRMEMP.BIN (employment of the previous period) and
    ''' DRMDAT.BIN; writes EMPFCST.BIN and EMPAL.OUT.
    ''' </summary>
    Sub Empalt()
        Dim card() As String = ReadLines("EMPAL.CRD")
        Dim empCount As Integer = CInt(NumberAt(card(0), 6, 5))
        Dim data As New Region("DRMEMP.BIN", "DRMDAT.BIN", "IMPD.BIN")
        CheckCard(card, data, empCount)
        Dim factors As ZoneTable = Nothing
        If NumberAt(card(0), 21, 5) <> 0 Then factors = LoadFactors("EKFAC.BIN", data, empCount)
        Dim forecast As New ZoneTable(data.Zones, 9)
        Dim report As New List(Of String)(card)
        For e As Integer = 0 To empCount - 1
            Dim parms As String = LineAt(card, 6 + e)
            Dim eq As New Equation With {.Imp = data.Imp, .Activity = data.DatColumn(Region.HHTotal), .Lag = data.EmpColumn(e)}
            eq.P = New Double() {NumberAt(parms, 1, 8), NumberAt(parms, 9, 8), NumberAt(parms, 17, 8), NumberAt(parms, 25, 8), NumberAt(parms, 33, 8)}
            Dim others(data.Zones - 1) As Double
            For z As Integer = 0 To data.Zones - 1
                others(z) = data.Emp.Value(z, Region.EmpTotal) - data.Emp.Value(z, e)
            Next
            eq.Attractors.Add(others)
            eq.Attractors.Add(data.DatColumn(Region.Area))
            eq.K = FactorColumn(factors, e, data.Zones)
            Dim projection As String = Field(LineAt(card, 6 + empCount), 1 + 10 * e, 10)
            eq.Total = If(projection = "", Sum(eq.Lag), Number(projection))
            Store(forecast, e, Region.EmpTotal, eq, report, "Employment")
        Next
        forecast.Zone = data.Emp.Zone
        Constrain(forecast, empCount, Region.EmpTotal, card, CInt(NumberAt(card(0), 16, 5)), 7 + empCount)
        forecast.Save("EMPFCST.BIN")
        report.Add("Total employment: " & Plain(Sum(data.EmpColumn(Region.EmpTotal))) & " -> " & Plain(Sum(Region.Column(forecast, Region.EmpTotal))))
        File.WriteAllLines("EMPAL.OUT", report)
    End Sub

    ''' <summary>
    ''' Household forecast of one period. DRAM.CRD: line 1 zones 1-5, household categories 6-10, employment
    ''' categories 11-15, IFKK 26-30 (not 0 = apply DKFAC.BIN); from line 7 one line per category: Alpha (15),
    ''' Beta, VacDev, PerDev, ResLand (10 each); the categories' household exponents (one line each, two when
    ''' there are 6 or more categories); one Lambda line each; three regression lines, the optional two
    ''' employment-split lines, UN_EMP, REG_EMP, the employment-by-household conversion matrix, the commuting line,
    ''' the total population and the constraint blocks that IFCON (21-25) enables (see Constrain). Each category
    ''' grows with the employment it converts from (EMPFCST.BIN of this period against DRMEMP.BIN) and is
    ''' shared out over the zones; population and employed residents follow the households. Writes DRMFCST.BIN
    ''' and DRAM.OUT.
    ''' </summary>
    Sub Dramt()
        Dim card() As String = ReadLines("DRAM.CRD")
        Dim hhCount As Integer = CInt(NumberAt(card(0), 6, 5))
        Dim empCount As Integer = CInt(NumberAt(card(0), 11, 5))
        Dim data As New Region("DRMEMP.BIN", "DRMDAT.BIN", "IMPD.BIN")
        CheckCard(card, data, hhCount)
        Dim employment As ZoneTable = data.Emp
        If File.Exists("EMPFCST.BIN") Then employment = ZoneTable.Load("EMPFCST.BIN")
        If employment.Rows <> data.Zones OrElse employment.Columns <> 9 Then Throw New InvalidDataException("EMPFCST.BIN does not match DRMEMP.BIN")
        Dim factors As ZoneTable = Nothing
        If NumberAt(card(0), 26, 5) <> 0 Then factors = LoadFactors("DKFAC.BIN", data, hhCount)
        Dim exponentLines As Integer = If(hhCount < 6, 1, 2)
        Dim lagLine As Integer = 6 + hhCount + hhCount * exponentLines
        Dim index As Integer = lagLine + hhCount + 3
        ' The two employment-split lines hold whole numbers only; UN_EMP, REG_EMP and the matrix have decimals.
        Do While index < lagLine + hhCount + 5 AndAlso Not LineAt(card, index).Contains(".")
            index += 1
        Loop
        Dim conversion(empCount - 1, hhCount - 1) As Double
        For e As Integer = 0 To empCount - 1
            For h As Integer = 0 To hhCount - 1
                conversion(e, h) = NumberAt(LineAt(card, index + 2 + e), 1 + 8 * h, 8)
            Next
        Next

        Dim forecast As New ZoneTable(data.Zones, 21)
        Dim report As New List(Of String)(card)
        Dim vacant() As Double = data.DatColumn(Region.Vacant), developed() As Double = data.PercentDeveloped()
        Dim residential() As Double = data.DatColumn(Region.Residential)
        For h As Integer = 0 To hhCount - 1
            Dim parms As String = LineAt(card, 6 + h)
            Dim eq As New Equation With {.Imp = data.Imp, .Lag = data.DatColumn(h)}
            ReDim eq.P(5 + hhCount)
            eq.P(0) = NumberAt(parms, 1, 15)
            For i As Integer = 1 To 4
                eq.P(i) = NumberAt(parms, 6 + 10 * i, 10)
            Next
            For k As Integer = 0 To hhCount - 1
                Dim line As String = LineAt(card, 6 + hhCount + h * exponentLines + k \ 5)
                eq.P(5 + k) = If(k Mod 5 = 0, NumberAt(line, 1, 15), NumberAt(line, 6 + 10 * (k Mod 5), 10))
            Next
            eq.P(5 + hhCount) = NumberAt(LineAt(card, lagLine + h), 1, 15)
            eq.Attractors.Add(vacant)
            eq.Attractors.Add(developed)
            eq.Attractors.Add(residential)
            For k As Integer = 0 To hhCount - 1
                eq.Attractors.Add(data.DatColumn(k))
            Next
            eq.K = FactorColumn(factors, h, data.Zones)
            eq.Activity = New Double(data.Zones - 1) {}
            Dim jobsNow As Double = 0, jobsBase As Double = 0
            For e As Integer = 0 To empCount - 1
                For z As Integer = 0 To data.Zones - 1
                    eq.Activity(z) += employment.Value(z, e) * conversion(e, h)
                    jobsNow += employment.Value(z, e) * conversion(e, h)
                    jobsBase += data.Emp.Value(z, e) * conversion(e, h)
                Next
            Next
            eq.Total = Sum(eq.Lag)
            If jobsBase > 0 Then eq.Total *= jobsNow / jobsBase
            Store(forecast, h, Region.HHTotal, eq, report, "Household")
        Next
        forecast.Zone = data.Dat.Zone
        Constrain(forecast, hhCount, Region.HHTotal, card, CInt(NumberAt(card(0), 21, 5)), index + 4 + empCount)
        For z As Integer = 0 To data.Zones - 1
            Dim growth As Double = 1
            If data.Dat.Value(z, Region.HHTotal) > 0 Then growth = forecast.Value(z, Region.HHTotal) / data.Dat.Value(z, Region.HHTotal)
            For c As Integer = Region.Population To Region.Vacant
                forecast.Value(z, c) = data.Dat.Value(z, c)
            Next
            For Each c As Integer In New Integer() {Region.Population, Region.EmployedResidents, Region.GroupQuarters}
                forecast.Value(z, c) *= growth
            Next
        Next
        forecast.Save("DRMFCST.BIN")
        report.Add("Total households: " & Plain(Sum(data.DatColumn(Region.HHTotal))) & " -> " & Plain(Sum(Region.Column(forecast, Region.HHTotal))))
        File.WriteAllLines("DRAM.OUT", report)
    End Sub

    ''' <summary>The forecast BIN files as the comma-separated EMPFCST.TXT (10 values a line) and DRMFCST.TXT (22).</summary>
    Sub Fcstcnvt()
        Dim employment As ZoneTable = ZoneTable.Load("EMPFCST.BIN")
        Dim households As ZoneTable = ZoneTable.Load("DRMFCST.BIN")
        If employment.Columns <> 9 OrElse households.Columns <> 21 Then Throw New InvalidDataException("EMPFCST.BIN or DRMFCST.BIN is not a forecast")
        File.WriteAllLines("EMPFCST.TXT", CsvLines(employment))
        File.WriteAllLines("DRMFCST.TXT", CsvLines(households))
    End Sub

    Private Function CsvLines(ByVal table As ZoneTable) As List(Of String)
        Dim lines As New List(Of String)
        For row As Integer = 0 To table.Rows - 1
            Dim line As String = CStr(table.Zone(row))
            For column As Integer = 0 To table.Columns - 1
                line &= "," & Plain(table.Value(row, column))
            Next
            lines.Add(line)
        Next
        Return lines
    End Function

    ''' <summary>Puts a category's estimate into its column of the forecast and adds it to the total column.</summary>
    Private Sub Store(ByVal forecast As ZoneTable, ByVal category As Integer, ByVal total As Integer, ByVal eq As Equation, ByVal report As List(Of String), ByVal kind As String)
        Dim estimated() As Double = eq.Estimate()
        For z As Integer = 0 To estimated.Length - 1
            forecast.Value(z, category) = estimated(z)
            forecast.Value(z, total) += estimated(z)
        Next
        report.Add(kind & " category " & (category + 1) & ": " & Plain(Sum(eq.Lag)) & " -> " & Plain(eq.Total))
    End Sub

    ''' <summary>
    ''' Applies a card's location constraints to the forecast of its categories (columns 0 to categories - 1, their
    ''' sum in column total). IFCON tells which blocks follow from line first, in type order: types 1 to 3 as its
    ''' remainder by 8 (1, 2, 3 alone; 4 = 1+2; 5 = 1+3; 6 = 2+3; 7 = all), type 4 when it is 8 or more. A block is
    ''' a count (7 columns), then per constraint: zone 7, category 5, value 10; type 2 zone 7, value 10. Type 1
    ''' sets the zone's value of the category, 2 scales the zone's categories so that their total is the value, 3
    ''' lowers the value to at most, 4 raises it to at least the given one. What is left of each category's total
    ''' is then shared over the zones that no constraint of the category holds, in proportion to their values.
    ''' </summary>
    Private Sub Constrain(ByVal forecast As ZoneTable, ByVal categories As Integer, ByVal total As Integer, ByVal card() As String, ByVal ifcon As Integer, ByVal first As Integer)
        Dim typeCodes()() As Integer = {New Integer() {1, 4, 5, 7}, New Integer() {2, 4, 6, 7}, New Integer() {3, 5, 6, 7}}
        Dim held(forecast.Rows - 1, categories - 1) As Boolean
        Dim totals(categories - 1) As Double
        For c As Integer = 0 To categories - 1
            totals(c) = Sum(Region.Column(forecast, c))
        Next
        Dim index As Integer = first
        For type As Integer = 1 To 4
            If Not If(type = 4, ifcon >= 8, Array.IndexOf(typeCodes(type - 1), ifcon Mod 8) >= 0) Then Continue For
            Dim count As Integer = CInt(NumberAt(LineAt(card, index), 1, 7))
            For Each line As String In card.Skip(index + 1).Take(count)
                Dim z As Integer = Array.IndexOf(forecast.Zone, CInt(NumberAt(line, 1, 7)))
                If z < 0 Then Throw New InvalidDataException("A constraint names a zone that is not in the zone tables: " & line)
                If type = 2 Then
                    Dim value As Double = NumberAt(line, 8, 10), zoneTotal As Double = 0
                    For c As Integer = 0 To categories - 1
                        zoneTotal += forecast.Value(z, c)
                    Next
                    For c As Integer = 0 To categories - 1
                        forecast.Value(z, c) = If(zoneTotal > 0, forecast.Value(z, c) * value / zoneTotal, value / categories)
                        held(z, c) = True
                    Next
                Else
                    Dim c As Integer = CInt(NumberAt(line, 8, 5)) - 1, value As Double = NumberAt(line, 13, 10)
                    If type = 1 OrElse (type = 3 AndAlso forecast.Value(z, c) > value) OrElse (type = 4 AndAlso forecast.Value(z, c) < value) Then forecast.Value(z, c) = value
                    held(z, c) = True
                End If
            Next
            index += count + 1
        Next
        For c As Integer = 0 To categories - 1
            Dim left As Double = totals(c), free As Double = 0
            For z As Integer = 0 To forecast.Rows - 1
                If held(z, c) Then left -= forecast.Value(z, c) Else free += forecast.Value(z, c)
            Next
            For z As Integer = 0 To forecast.Rows - 1
                If Not held(z, c) AndAlso free > 0 Then forecast.Value(z, c) *= Math.Max(0, left) / free
            Next
        Next
        For z As Integer = 0 To forecast.Rows - 1
            forecast.Value(z, total) = 0
            For c As Integer = 0 To categories - 1
                forecast.Value(z, total) += forecast.Value(z, c)
            Next
        Next
    End Sub

    Private Sub CheckCard(ByVal card() As String, ByVal data As Region, ByVal categories As Integer)
        If CInt(NumberAt(card(0), 1, 5)) <> data.Zones OrElse categories < 1 OrElse categories > 8 Then
            Throw New InvalidDataException("The card's zone or category count does not match the zone tables")
        End If
    End Sub

    Private Function LoadFactors(ByVal name As String, ByVal data As Region, ByVal categories As Integer) As ZoneTable
        Dim table As ZoneTable = ZoneTable.Load(name)
        If table.Rows <> data.Zones OrElse table.Columns < categories Then Throw New InvalidDataException(name & " does not match the zone tables")
        Return table
    End Function

    Private Function FactorColumn(ByVal factors As ZoneTable, ByVal category As Integer, ByVal zones As Integer) As Double()
        If factors Is Nothing Then Return Enumerable.Repeat(1.0, zones).ToArray()
        Return Region.Column(factors, category)
    End Function

End Module
