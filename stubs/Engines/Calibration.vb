' Part of the model-engine stand-ins (see Program.vb): DATACONVERT.EXE, run by Calib's P6_6 in TELUM_SYS\CALIB\DATA,
' and CALIBTEL.EXE, run by Calib's P6_18 in TELUM_SYS\CALIB once per employment and household category.

Module Calibration

    ''' <summary>
    ''' Converts the GIS text files into the zone tables of the calibration (CLBEMP/CLBDAT.BIN) and of the
    ''' forecast base year (DRMEMP/DRMDAT.BIN, the same values), and output.prn's employment-by-household
    ''' matrix into CBEMPAL.BIN; DATACONVERT.OUT reports the regional totals.
    ''' </summary>
    Sub DataConvert()
        Dim settings() As String = ReadLines("settings.txt")
        Dim zones As Integer = CInt(Number(AfterColon(LineAt(settings, 2))))
        Dim empCount As Integer = CInt(Number(AfterColon(LineAt(settings, 8))))
        Dim hhCount As Integer = CInt(Number(AfterColon(LineAt(settings, 12))))
        If zones < 1 OrElse empCount < 1 OrElse empCount > 8 OrElse hhCount < 1 OrElse hhCount > 8 Then
            Throw New InvalidDataException("settings.txt: bad zone or category counts")
        End If
        ' Employed residents: the data's persons employed (line 24) shared out by population (line 4).
        Dim employedRate As Double = 0
        Dim population, employed As Double
        If Double.TryParse(AfterColon(LineAt(settings, 3)), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, population) AndAlso
           Double.TryParse(AfterColon(LineAt(settings, 23)), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, employed) AndAlso population > 0 Then
            employedRate = employed / population
        End If

        Dim empLines() As String = ZoneLines("GIS_emp.prn", zones)
        Dim hhLines() As String = ZoneLines("GIS_hh.prn", zones)
        Dim luLines() As String = ZoneLines("GIS_lu.prn", zones)
        Dim emp As New ZoneTable(zones, 9)
        Dim dat As New ZoneTable(zones, 21)
        For z As Integer = 0 To zones - 1
            emp.Zone(z) = CInt(NumberAt(empLines(z), 1, 10))
            dat.Zone(z) = emp.Zone(z)
            If CInt(NumberAt(hhLines(z), 1, 10)) <> emp.Zone(z) OrElse CInt(NumberAt(luLines(z), 1, 10)) <> emp.Zone(z) Then
                Throw New InvalidDataException("GIS_emp.prn, GIS_hh.prn and GIS_lu.prn list different zones on line " & (z + 2))
            End If
            For e As Integer = 0 To empCount - 1
                emp.Value(z, e) = NumberAt(empLines(z), 11 + 10 * e, 10)
                emp.Value(z, Region.EmpTotal) += emp.Value(z, e)
            Next
            For h As Integer = 0 To hhCount - 1
                dat.Value(z, h) = NumberAt(hhLines(z), 11 + 10 * h, 10)
                dat.Value(z, Region.HHTotal) += dat.Value(z, h)
            Next
            dat.Value(z, Region.Population) = NumberAt(hhLines(z), 21 + 10 * hhCount, 10)
            dat.Value(z, Region.EmployedResidents) = dat.Value(z, Region.Population) * employedRate
            ' The inputs carry no group-quarters population.
            dat.Value(z, Region.GroupQuarters) = 0
            If dat.Value(z, Region.HHTotal) > 0 Then dat.Value(z, Region.HouseholdSize) = dat.Value(z, Region.Population) / dat.Value(z, Region.HHTotal)
            Dim columns() As Integer = {Region.Residential, Region.Basic, Region.Commercial, Region.Streets, Region.Vacant, Region.Unusable, Region.Usable}
            For c As Integer = 0 To 6
                dat.Value(z, columns(c)) = NumberAt(luLines(z), 11 + 10 * c, 10)
                If c < 6 Then dat.Value(z, Region.Area) += dat.Value(z, columns(c))
            Next
        Next

        Dim output() As String = ReadLines("output.prn")
        If output.Length < empCount Then Throw New InvalidDataException("output.prn has fewer lines than employment categories")
        Dim conversion As New ZoneTable(empCount, hhCount)
        For e As Integer = 0 To empCount - 1
            conversion.Zone(e) = e + 1
            For h As Integer = 0 To hhCount - 1
                conversion.Value(e, h) = NumberAt(output(e), 1 + 10 * h, 10)
            Next
        Next

        emp.Save("CLBEMP.BIN")
        emp.Save("DRMEMP.BIN")
        dat.Save("CLBDAT.BIN")
        dat.Save("DRMDAT.BIN")
        conversion.Save("CBEMPAL.BIN")
        Dim report As New List(Of String)
        report.Add("DATACONVERT: " & zones & " zones, " & empCount & " employment and " & hhCount & " household categories")
        For e As Integer = 0 To empCount - 1
            report.Add("Employment category " & (e + 1) & " total: " & Plain(Sum(Region.Column(emp, e))))
        Next
        For h As Integer = 0 To hhCount - 1
            report.Add("Household category " & (h + 1) & " total: " & Plain(Sum(Region.Column(dat, h))))
        Next
        report.Add("Population: " & Plain(Sum(Region.Column(dat, Region.Population))) & "   Area: " & Plain(Sum(Region.Column(dat, Region.Area))))
        File.WriteAllLines("DATACONVERT.OUT", report)
    End Sub

    ''' <summary>The zone lines of a GIS .prn file: its header line is skipped and there must be one line per zone.</summary>
    Private Function ZoneLines(ByVal name As String, ByVal zones As Integer) As String()
        Dim lines As New List(Of String)(ReadLines(name))
        If lines.Count > 0 Then lines.RemoveAt(0)
        lines.RemoveAll(Function(line) line.Trim() = "")
        If lines.Count <> zones Then Throw New InvalidDataException(name & " has " & lines.Count & " zones, settings.txt " & zones)
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' Calibrates the category on the card binclb.crd (line 3: 0 = employment, 1 = household; category; household
    ''' and employment counts). The card's start values are Alpha, Beta, the attractor exponents and Lambda;
    ''' Beta is fitted to the observed zone values by a golden-section search of the sum of squared residuals.
    ''' Writes ecalib.out/empres.txt or dcalib.out/drmres.txt, parms.txt and statsumm.txt.
    ''' </summary>
    Sub Calibtel()
        Dim card() As String = ReadLines("binclb.crd")
        Dim switches() As String = LineAt(card, 2).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If switches.Length < 5 Then Throw New InvalidDataException("binclb.crd: no switch line")
        Dim household As Boolean = switches(0) = "1"
        Dim category As Integer = CInt(switches(2))
        Dim hhCount As Integer = CInt(switches(3))
        Dim empCount As Integer = CInt(switches(4))
        Dim data As New Region("CLBEMP.BIN", "CLBDAT.BIN", "IMPD.BIN")
        If CInt(NumberAt(LineAt(card, 3), 1, 7)) <> data.Zones Then Throw New InvalidDataException("binclb.crd: the zone count differs from CLBEMP.BIN")
        If category < 1 OrElse category > If(household, hhCount, empCount) Then Throw New InvalidDataException("binclb.crd: bad category")

        Dim eq As New Equation With {.Imp = data.Imp}
        Dim observed() As Double
        Dim labels As New List(Of String)
        Dim values As String
        If household Then
            values = LineAt(card, 7 + empCount)
            ReDim eq.P(5 + hhCount)
            eq.P(5 + hhCount) = NumberAt(LineAt(card, 8 + empCount), 1, 8)
            observed = data.DatColumn(category - 1)
            ' Households reach the jobs whose workers they house: employment weighted by CBEMPAL's conversion row.
            Dim conversion As ZoneTable = ZoneTable.Load("CBEMPAL.BIN")
            If conversion.Rows <> empCount OrElse conversion.Columns <> hhCount Then Throw New InvalidDataException("CBEMPAL.BIN does not match the card")
            eq.Activity = New Double(data.Zones - 1) {}
            For z As Integer = 0 To data.Zones - 1
                For e As Integer = 0 To empCount - 1
                    eq.Activity(z) += data.Emp.Value(z, e) * conversion.Value(e, category - 1)
                Next
            Next
            eq.Attractors.Add(data.DatColumn(Region.Vacant))
            eq.Attractors.Add(data.PercentDeveloped())
            eq.Attractors.Add(data.DatColumn(Region.Residential))
            labels.AddRange(New String() {"VACDEV", "PERDEV", "RESLND"})
            For h As Integer = 0 To hhCount - 1
                eq.Attractors.Add(data.DatColumn(h))
                labels.Add("HH" & (h + 1))
            Next
            labels.Add("LAMBDA")
            ' The inputs hold no lagged households: the zone's share of all households stands in for them.
            eq.Lag = data.DatColumn(Region.HHTotal)
        Else
            values = LineAt(card, 6)
            ReDim eq.P(4)
            eq.P(4) = NumberAt(values, 33, 8)
            observed = data.EmpColumn(category - 1)
            eq.Activity = data.DatColumn(Region.HHTotal)
            Dim others(data.Zones - 1) As Double
            For z As Integer = 0 To data.Zones - 1
                others(z) = data.Emp.Value(z, Region.EmpTotal) - observed(z)
            Next
            eq.Attractors.Add(others)
            eq.Attractors.Add(data.DatColumn(Region.Area))
            labels.AddRange(New String() {"EMPLOY", "TOTLND", "LAG"})
            ' The inputs hold no lagged employment: the zone's share of all employment stands in for it.
            eq.Lag = data.EmpColumn(Region.EmpTotal)
        End If
        For i As Integer = 0 To eq.P.Length - 2
            eq.P(i) = NumberAt(values, 1 + 8 * i, 8)
        Next
        labels.InsertRange(0, New String() {"ALPHA", "BETA"})
        Dim start() As Double = CType(eq.P.Clone(), Double())
        eq.K = Enumerable.Repeat(1.0, data.Zones).ToArray()
        eq.Total = Sum(observed)

        ' Golden-section search of Beta within one unit of its start value.
        Dim ratio As Double = (Math.Sqrt(5) - 1) / 2
        Dim low As Double = start(1) - 1, high As Double = start(1) + 1
        Dim iterations As Integer = 0
        Do While high - low > 0.000001 AndAlso iterations < 100
            Dim a As Double = high - ratio * (high - low), b As Double = low + ratio * (high - low)
            If Squares(eq, observed, a) <= Squares(eq, observed, b) Then high = b Else low = a
            iterations += 1
        Loop
        eq.P(1) = (low + high) / 2
        Dim estimated() As Double = eq.Estimate()
        Dim sse As Double = Squares(eq, observed, eq.P(1))

        ' Conditional standard errors: s / |d estimate / d parameter|, s^2 = SSE / (zones - 1).
        Dim s As Double = Math.Sqrt(sse / Math.Max(1, data.Zones - 1))
        Dim stdErr(eq.P.Length - 1) As Double
        For i As Integer = 0 To eq.P.Length - 1
            Dim shifted() As Double = CType(eq.P.Clone(), Double())
            Dim stepSize As Double = 0.0001 * Math.Max(1, Math.Abs(eq.P(i)))
            shifted(i) += stepSize
            Dim moved() As Double = eq.Estimate(shifted)
            Dim norm As Double = 0
            For z As Integer = 0 To data.Zones - 1
                norm += ((moved(z) - estimated(z)) / stepSize) ^ 2
            Next
            ' A parameter the estimate does not move (its attractor is the same in every zone) gets no standard error.
            If Math.Sqrt(norm) > 0.000000001 * eq.Total Then stdErr(i) = s / Math.Sqrt(norm)
        Next

        ' Residuals, one line per zone: zone 1-5, observed 6-19, estimated 21-36, residual 38-52, % difference 53-67.
        Dim residuals As New List(Of String)
        Dim pct As New List(Of Double), pctZone As New List(Of Integer)
        Dim ratioSum As Double = 0
        For z As Integer = 0 To data.Zones - 1
            Dim diff As Double = 0
            If observed(z) <> 0 Then
                diff = (observed(z) - estimated(z)) / observed(z) * 100
                pct.Add(Math.Abs(diff))
                pctZone.Add(data.Emp.Zone(z))
                ratioSum += estimated(z) / observed(z)
            End If
            residuals.Add(Place(Place(Place(Place(Place("", 1, 5, CStr(data.Emp.Zone(z))), 6, 14, Fixed(observed(z), 13)), 21, 16, Fixed(estimated(z), 15)), 38, 15, Fixed(observed(z) - estimated(z), 14)), 53, 15, Fixed(diff, 14)))
        Next

        ' Likelihoods of the observed distribution under a uniform, a perfect and the fitted estimate.
        Dim uniform(data.Zones - 1) As Double
        For z As Integer = 0 To data.Zones - 1
            uniform(z) = 1
        Next
        Dim llUniform As Double = Likelihood(observed, uniform), llPerfect As Double = Likelihood(observed, observed)
        Dim llModel As Double = Likelihood(observed, estimated)
        Dim bestWorst As Double = 1
        If llPerfect <> llUniform Then bestWorst = (llModel - llUniform) / (llPerfect - llUniform)
        Dim mean As Double = eq.Total / data.Zones, sst As Double = 0
        For z As Integer = 0 To data.Zones - 1
            sst += (observed(z) - mean) ^ 2
        Next
        Dim rSquared As Double = 1
        If sst > 0 Then rSquared = 1 - sse / sst

        Dim stats As New List(Of String)
        stats.Add(Place("LOG-LIKELIHOOD, UNIFORM", 31, 20, Fixed(llUniform, 19)))
        stats.Add(Place("LOG-LIKELIHOOD, PERFECT", 31, 20, Fixed(llPerfect, 19)))
        stats.Add(Place("SEARCH ITERATIONS", 31, 20, CStr(iterations)))
        Dim startLine As String = "START"
        For i As Integer = 0 To start.Length - 1
            startLine = Place(startLine, 10 + 10 * i, 10, Fixed(start(i), 9))
        Next
        stats.Add(startLine)
        stats.Add(Place("FINAL CRITERION (SSE)", 25, 20, Fixed(sse, 19)))
        stats.Add("PARAMETER        VALUE      STD ERR    T-VALUE")
        For i As Integer = 0 To eq.P.Length - 1
            Dim t As Double = 0
            If stdErr(i) > 0 Then t = eq.P(i) / stdErr(i)
            stats.Add(Place(Place(Place(labels(i), 18, 10, Fixed(eq.P(i), 9)), 29, 10, Fixed(stdErr(i), 9)), 40, 11, Fixed(t, 10)))
        Next
        stats.Add(Place("R-SQUARED", 10, 7, Fixed(rSquared, 7)))
        stats.Add(Place("BEST-WORST LIKELIHOOD RATIO", 28, 7, Fixed(bestWorst, 7)))
        stats.Add("ELASTICITIES")
        stats.Add("VARIABLE          AVG ELAS    STD DEV")
        Dim elasticities As List(Of Double()) = eq.Elasticities()
        ' Employment reports no Lambda elasticity.
        If Not household Then elasticities.RemoveAt(elasticities.Count - 1)
        For i As Integer = 0 To elasticities.Count - 1
            Dim label As String = "IMPEDANCE"
            If i > 0 Then label = labels(1 + i)
            Dim avg As Double = Sum(elasticities(i)) / data.Zones, dev As Double = 0
            For Each v As Double In elasticities(i)
                dev += (v - avg) ^ 2
            Next
            stats.Add(Place(Place(label, 19, 10, Fixed(avg, 9)), 32, 8, Fixed(Math.Sqrt(dev / data.Zones), 8)))
        Next
        Dim smallest As Integer = 0, largest As Integer = 0
        For i As Integer = 1 To pct.Count - 1
            If pct(i) < pct(smallest) Then smallest = i
            If pct(i) > pct(largest) Then largest = i
        Next
        If pct.Count = 0 Then
            pct.Add(0)
            pctZone.Add(0)
        End If
        stats.Add(Place("MEAN ABSOLUTE PERCENT ERROR", 28, 10, Fixed(Sum(pct.ToArray()) / pct.Count, 9)))
        stats.Add(Place("SMALLEST ABSOLUTE % ERROR", 30, 9, Fixed(pct(smallest), 8)))
        stats.Add(Place("  IN ZONE", 17, 6, CStr(pctZone(smallest))))
        stats.Add(Place("LARGEST ABSOLUTE % ERROR", 29, 9, Fixed(pct(largest), 8)))
        stats.Add(Place("  IN ZONE", 17, 6, CStr(pctZone(largest))))
        stats.Add(Place("MEAN RATIO OF ESTIMATED TO OBSERVED", 44, 9, Fixed(ratioSum / Math.Max(1, pct.Count), 8)))

        Dim parms As New List(Of String)
        Dim parmLine As String = ""
        For i As Integer = 0 To eq.P.Length - 1
            If i = 9 Then
                parms.Add(parmLine)
                parmLine = ""
            End If
            parmLine &= Fixed(eq.P(i), 7).PadLeft(8)
        Next
        parms.Add(parmLine)
        File.WriteAllLines("parms.txt", parms)
        File.WriteAllLines("statsumm.txt", stats)
        File.WriteAllLines(If(household, "drmres.txt", "empres.txt"), residuals)
        Dim report As New List(Of String)(card)
        report.Add("")
        report.AddRange(stats)
        report.Add("")
        report.AddRange(residuals)
        File.WriteAllLines(If(household, "dcalib.out", "ecalib.out"), report)
    End Sub

    Private Function Squares(ByVal eq As Equation, ByVal observed() As Double, ByVal beta As Double) As Double
        Dim parameters() As Double = CType(eq.P.Clone(), Double())
        parameters(1) = beta
        Dim estimated() As Double = eq.Estimate(parameters)
        Dim total As Double = 0
        For z As Integer = 0 To observed.Length - 1
            total += (observed(z) - estimated(z)) ^ 2
        Next
        Return total
    End Function

    ''' <summary>Multinomial log-likelihood of the observed values under the shares of an estimate.</summary>
    Private Function Likelihood(ByVal observed() As Double, ByVal estimate() As Double) As Double
        Dim shares() As Double = Equation.Shares(estimate)
        Dim total As Double = 0
        For z As Integer = 0 To observed.Length - 1
            If observed(z) > 0 AndAlso shares(z) > 0 Then total += observed(z) * Math.Log(shares(z))
        Next
        Return total
    End Function

End Module
