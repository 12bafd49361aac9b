' Passes constraint reads and writes through to a TelumDAForecastIns that the constructor creates
' and Dispose releases. Failures are rewrapped on the way out. GetNewConstraintDS builds the empty
' Constraints table whose column names AddConstraint and UpdateConstraint read from row 0, so
' callers fill that DataSet and hand it back. GetMaxID supplies the next ID for a new constraint.
Option Strict On
Imports System.Data.OleDb

Public Class TelumBLForcastIn
    Implements IDisposable

    Private objTelumDAForecastIn As TelumDAForecastIns
    ''' <summary>
    ''' Set once Dispose has run, so a second call does not touch the already released data object.
    ''' </summary>
    Private disposed As Boolean = False

    Public Sub New()
        objTelumDAForecastIn = New TelumDAForecastIns
    End Sub

    Private Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            objTelumDAForecastIn.Dispose()
            objTelumDAForecastIn = Nothing
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Function GetConstraints() As DataSet

        Try
            Return objTelumDAForecastIn.GetConstraints()
        Catch ex As Exception
            ' Rethrows as a plain Exception carrying the caught message and that exception's own
            ' inner exception, so the original exception type and stack trace are not passed on.
            ' Every method here wraps errors the same way.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function GetConstraint(ByVal Period As Integer, ByVal ConstraintType As Integer, ByVal emphh As String) As DataSet

        Try
            Return objTelumDAForecastIn.GetConstraint(Period, ConstraintType, emphh)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Returns what the data layer computes: one more than the highest stored ID, or 1 when there
    ''' is none.
    ''' </summary>
    Public Function GetMaxID() As Integer

        Try
            Return objTelumDAForecastIn.GetMaxID()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function GetNewConstraintDS() As DataSet

        Try
            Dim ds As New DataSet
            Dim dt As DataTable
            Dim dc As DataColumn

            'Create the DataSet Table
            dt = ds.Tables.Add("Constraints")

            ''Id
            dc = New DataColumn("ID")
            ' ID, type and typename may stay null. Year, contype, EMPHH, zone and value reject
            ' null when a row is added to the table.
            dc.AllowDBNull = True
            dt.Columns.Add(dc)

            'year
            dc = New DataColumn("year")
            dc.AllowDBNull = False
            dt.Columns.Add(dc)

            'conttype
            dc = New DataColumn("contype")
            dc.AllowDBNull = False
            dt.Columns.Add(dc)

            ''EMPHH
            dc = New DataColumn("EMPHH", Type.GetType("System.String"))
            dc.AllowDBNull = False
            dc.MaxLength = 50
            dt.Columns.Add(dc)

            'zone
            dc = New DataColumn("zone")
            dc.AllowDBNull = False
            dt.Columns.Add(dc)

            'type
            dc = New DataColumn("type")
            dc.AllowDBNull = True
            dt.Columns.Add(dc)

            ''Name
            dc = New DataColumn("typename", Type.GetType("System.String"))
            dc.AllowDBNull = True
            dc.MaxLength = 50
            dt.Columns.Add(dc)

            'value
            dc = New DataColumn("value")
            dc.AllowDBNull = False
            dt.Columns.Add(dc)

            Return ds

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function AddConstraint(ByVal Constraint As DataSet) As Boolean

        Try
            Return objTelumDAForecastIn.AddConstraint(Constraint)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function UpdateConstraint(ByVal Constraint As DataSet) As Boolean

        Try
            Return objTelumDAForecastIn.UpdateConstraint(Constraint)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function DeleteConstraint(ByVal ConstraintID As Integer) As Boolean

        Try
            Return objTelumDAForecastIn.DeleteConstraint(ConstraintID)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
End Class
