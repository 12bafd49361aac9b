' Part of the model-engine stand-ins (see Program.vb): the region's zone data and the plain allocation model that
' stands in for the engines' own equations.

''' <summary>
''' The zone data an engine works on: employment (CLBEMP/DRMEMP/EMPFCST.BIN: categories 1-8, then the total),
''' households and land (CLBDAT/DRMDAT/DRMFCST.BIN: the 21 values of DRMFCST.TXT after the zone) and the
''' zone-to-zone impedance (IMPD.BIN).
''' </summary>
Class Region
    Public Const EmpTotal As Integer = 8
    Public Const HHTotal As Integer = 8, Population As Integer = 9, EmployedResidents As Integer = 10, GroupQuarters As Integer = 11
    Public Const HouseholdSize As Integer = 12, Area As Integer = 13, Unusable As Integer = 14, Basic As Integer = 15, Commercial As Integer = 16
    Public Const Residential As Integer = 17, Usable As Integer = 18, Streets As Integer = 19, Vacant As Integer = 20
    Public Emp, Dat, Imp As ZoneTable

    Sub New(ByVal empName As String, ByVal datName As String, ByVal impName As String)
        Emp = ZoneTable.Load(empName)
        Dat = ZoneTable.Load(datName)
        Imp = ZoneTable.Load(impName)
        If Emp.Columns <> 9 OrElse Dat.Columns <> 21 OrElse Dat.Rows <> Emp.Rows OrElse Imp.Rows <> Emp.Rows OrElse Imp.Columns <> Emp.Rows Then
            Throw New InvalidDataException(empName & ", " & datName & " and " & impName & " do not describe the same zones")
        End If
    End Sub

    ReadOnly Property Zones() As Integer
        Get
            Return Emp.Rows
        End Get
    End Property

    Function EmpColumn(ByVal index As Integer) As Double()
        Return Column(Emp, index)
    End Function

    Function DatColumn(ByVal index As Integer) As Double()
        Return Column(Dat, index)
    End Function

    Shared Function Column(ByVal table As ZoneTable, ByVal index As Integer) As Double()
        Dim values(table.Rows - 1) As Double
        For row As Integer = 0 To table.Rows - 1
            values(row) = table.Value(row, index)
        Next
        Return values
    End Function

    ''' <summary>Developed land (residential, basic, commercial and streets) as a percentage of the zone's area.</summary>
    Function PercentDeveloped() As Double()
        Dim values(Zones - 1) As Double
        For z As Integer = 0 To Zones - 1
            If Dat.Value(z, Area) > 0 Then
                values(z) = 100 * (Dat.Value(z, Residential) + Dat.Value(z, Basic) + Dat.Value(z, Commercial) + Dat.Value(z, Streets)) / Dat.Value(z, Area)
            End If
        Next
        Return values
    End Function
End Class

''' <summary>
''' The plain model used in place of the engines' equations. Parameters P: Alpha, Beta, one exponent per
''' attractor, Lambda. A zone's attractiveness is K-factor * accessibility * (1 + attractor) ^ exponent for each
''' attractor, where accessibility is the activity of every zone reached through the travel function
''' impedance ^ Alpha * exp(Beta * impedance). A zone's estimate is its share of the total:
''' Lambda * its share of Lag + (1 - Lambda) * its share of the attractiveness.
''' </summary>
Class Equation
    Public P() As Double
    Public Activity(), Lag(), K() As Double
    Public Attractors As New List(Of Double())
    Public Total As Double
    Public Imp As ZoneTable

    ReadOnly Property Lambda() As Double
        Get
            Return P(P.Length - 1)
        End Get
    End Property

    Function Accessibility(ByVal parameters() As Double, ByVal impedanceScale As Double) As Double()
        Dim n As Integer = Activity.Length
        Dim values(n - 1) As Double
        For z As Integer = 0 To n - 1
            For j As Integer = 0 To n - 1
                Dim c As Double = Imp.Value(z, j) * impedanceScale
                If c > 0 Then values(z) += Activity(j) * c ^ parameters(0) * Math.Exp(parameters(1) * c)
            Next
        Next
        Return values
    End Function

    Shared Function Shares(ByVal values() As Double) As Double()
        Dim sum As Double = 0
        For Each v As Double In values
            sum += v
        Next
        Dim result(values.Length - 1) As Double
        If sum <> 0 Then
            For z As Integer = 0 To values.Length - 1
                result(z) = values(z) / sum
            Next
        End If
        Return result
    End Function

    ''' <summary>Each zone's share of the attractiveness.</summary>
    Function Attraction(ByVal parameters() As Double, Optional ByVal impedanceScale As Double = 1) As Double()
        Dim weights() As Double = Accessibility(parameters, impedanceScale)
        For z As Integer = 0 To weights.Length - 1
            weights(z) *= K(z)
            For a As Integer = 0 To Attractors.Count - 1
                weights(z) *= (1 + Attractors(a)(z)) ^ parameters(2 + a)
            Next
        Next
        Return Shares(weights)
    End Function

    Function Estimate(Optional ByVal parameters() As Double = Nothing, Optional ByVal impedanceScale As Double = 1) As Double()
        If parameters Is Nothing Then parameters = P
        Dim attract() As Double = Attraction(parameters, impedanceScale)
        Dim lagShare() As Double = Shares(Lag)
        Dim lambdaValue As Double = parameters(parameters.Length - 1)
        Dim values(attract.Length - 1) As Double
        For z As Integer = 0 To values.Length - 1
            values(z) = Total * (lambdaValue * lagShare(z) + (1 - lambdaValue) * attract(z))
        Next
        Return values
    End Function

    ''' <summary>Zone by zone elasticities of the estimate: to all impedances, to each attractor, to Lambda.</summary>
    Function Elasticities() As List(Of Double())
        Dim result As New List(Of Double())
        Dim est() As Double = Estimate()
        Dim scaled() As Double = Estimate(P, 1.01)
        Dim attract() As Double = Attraction(P)
        Dim lagShare() As Double = Shares(Lag)
        Dim n As Integer = est.Length
        Dim impedance(n - 1) As Double
        For z As Integer = 0 To n - 1
            If est(z) > 0 AndAlso scaled(z) > 0 Then impedance(z) = Math.Log(scaled(z) / est(z)) / Math.Log(1.01)
        Next
        result.Add(impedance)
        For a As Integer = 0 To Attractors.Count - 1
            Dim values(n - 1) As Double
            For z As Integer = 0 To n - 1
                Dim x As Double = Attractors(a)(z)
                If est(z) > 0 Then values(z) = Total * (1 - Lambda) * attract(z) * (1 - attract(z)) * P(2 + a) * x / (1 + x) / est(z)
            Next
            result.Add(values)
        Next
        Dim lambdaValues(n - 1) As Double
        For z As Integer = 0 To n - 1
            If est(z) > 0 Then lambdaValues(z) = Lambda * Total * (lagShare(z) - attract(z)) / est(z)
        Next
        result.Add(lambdaValues)
        Return result
    End Function
End Class
