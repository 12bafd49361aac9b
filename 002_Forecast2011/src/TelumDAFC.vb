' Provides a business layer over two data-access objects: TelumBLForcastIn handles constraint
' records and TelumBLParameter handles employment and household type records. Each class creates
' its data-access object in its constructor and forwards every read, add, update and delete call
' to it. Any failure is rethrown as a new Exception. Both classes also build empty DataSets with
' fixed table names, column names, null rules and lengths, without touching the data layer.
' Methods need the data-access object, so they must run before Dispose, which releases that object
' once.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Compatibility = Microsoft.VisualBasic.Compatibility
''' <summary>
''' Business-layer front for constraint records; it owns one TelumDAForecastIns instance from
''' construction until Dispose.
''' </summary>
Public Class TelumBLForcastIn
    Implements IDisposable

    '-- Declare Telum data component
    Dim objTelumDAForecastIn As TelumDAForecastIns

    ' Flag: Has Dispose already been called?
    Dim disposed As Boolean = False

    Public Sub New()
        ' The data object is created here, so every method below can forward to it without
        ' checking for Nothing until Dispose has run.
        objTelumDAForecastIn = New TelumDAForecastIns
    End Sub

    ''' <summary>
    ''' The disposed flag keeps a second call from reaching the data object after it has been set to
    ''' Nothing; the disposing argument is not used.
    ''' </summary>
    Private Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Check to see if Dispose has already been called.
        If Not disposed Then
            objTelumDAForecastIn.Dispose()
            objTelumDAForecastIn = Nothing
        End If
        disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Tells the garbage collector that no finalizer needs to run for this object, because
        ' cleanup has already been done here.
        GC.SuppressFinalize(Me)
    End Sub

#Region "Constraints"

    Public Function GetConstraints() As DataSet

        ' Each wrapper rethrows with the caught exception's message and the caught exception's own
        ' inner exception, not the caught exception itself, so the caller keeps the text but not
        ' the original stack.
        Try
            GetConstraints = objTelumDAForecastIn.GetConstraints()
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' The period, constraint type and emphh text go to the data object unchanged; any filtering
    ''' they imply happens there.
    ''' </summary>
    Public Function GetConstraint(ByVal Period As Integer, ByVal ConstraintType As Integer, ByVal emphh As String) As DataSet

        Try
            GetConstraint = objTelumDAForecastIn.GetConstraint(Period, ConstraintType, emphh)
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Returns whatever integer the data object reports, with no adjustment in this layer.
    ''' </summary>
    Public Function GetMaxID() As Integer

        Try
            GetMaxID = objTelumDAForecastIn.GetMaxID()
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Builds an empty DataSet holding one table, Constraints, with eight columns, and reads
    ''' nothing from the data layer. Columns created without a type default to String in ADO.NET, so
    ''' ID, year, contype, zone, type and value hold text.
    ''' </summary>
    Public Function GetNewConstraintDS() As DataSet

        Dim colConstraints As DataColumn
        Dim tblConstraints As DataTable
        Dim dstTemp As DataSet

        Try

            dstTemp = New DataSet
            ' Construct the DS Constraints table
            tblConstraints = dstTemp.Tables.Add("Constraints")
            'Create new DataColumn, set DataType, ColumnName and add to DataTable
            colConstraints = New DataColumn("ID")
            ' ID allows null, so a row can be added to the table before it has an ID value.
            colConstraints.AllowDBNull = True
            tblConstraints.Columns.Add(colConstraints)
            ' Create Year column.
            colConstraints = New DataColumn("year")
            ' With AllowDBNull False, adding a row whose year is null throws, and so do rows
            ' missing contype, EMPHH, zone or value.
            colConstraints.AllowDBNull = False
            tblConstraints.Columns.Add(colConstraints)
            'Create ConType column.
            colConstraints = New DataColumn("contype")
            colConstraints.AllowDBNull = False
            tblConstraints.Columns.Add(colConstraints)
            ' Create the EMPHH column.
            colConstraints = New DataColumn("EMPHH", Type.GetType("System.String"))
            colConstraints.AllowDBNull = False
            ' Assigning a string longer than 50 characters to EMPHH throws when the row value is
            ' set; typename below has the same limit.
            colConstraints.MaxLength = 50
            tblConstraints.Columns.Add(colConstraints)
            ' Create Zone column.
            colConstraints = New DataColumn("zone")
            colConstraints.AllowDBNull = False
            tblConstraints.Columns.Add(colConstraints)
            ' Create Type column.
            colConstraints = New DataColumn("type")
            ' type and typename are the only optional fields besides ID, so a row can omit its
            ' type details.
            colConstraints.AllowDBNull = True
            tblConstraints.Columns.Add(colConstraints)
            ' Create TypeName column.
            colConstraints = New DataColumn("typename", Type.GetType("System.String"))
            colConstraints.AllowDBNull = True
            colConstraints.MaxLength = 50
            tblConstraints.Columns.Add(colConstraints)
            ' Create the Value column.
            colConstraints = New DataColumn("value")
            colConstraints.AllowDBNull = False
            tblConstraints.Columns.Add(colConstraints)
            ' Set the return value.
            GetNewConstraintDS = dstTemp

        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Returns the data object's Boolean result unchanged.
    ''' </summary>
    Public Function AddConstraint(ByVal Constraint As DataSet) As Boolean

        Try
            AddConstraint = objTelumDAForecastIn.AddConstraint(Constraint)
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function UpdateConstraint(ByVal Constraint As DataSet) As Boolean

        Try
            UpdateConstraint = objTelumDAForecastIn.UpdateConstraint(Constraint)
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Deletion is by ID alone; the other columns play no part in choosing the row.
    ''' </summary>
    Public Function DeleteConstraint(ByVal ConstraintID As Integer) As Boolean

        Try
            DeleteConstraint = objTelumDAForecastIn.DeleteConstraint(ConstraintID)
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

End Class

''' <summary>
''' Business-layer front for employment and household type lists; it owns one TelumDAParameters
''' instance, with the same create and dispose pattern as TelumBLForcastIn.
''' </summary>
Public Class TelumBLParameter
    Implements IDisposable

    '-- Declare Telum data component
    Dim objTelumDAParameter As TelumDAParameters

    ' Flag: Has Dispose already been called?
    Dim disposed As Boolean = False

    Public Sub New()
        objTelumDAParameter = New TelumDAParameters
    End Sub

    Private Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Check to see if Dispose has already been called.
        If Not disposed Then
            objTelumDAParameter.Dispose()
            objTelumDAParameter = Nothing
        End If
        disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#Region "Employment Types"

    Public Function GetEmploymentTypes() As DataSet

        Try
            GetEmploymentTypes = objTelumDAParameter.GetEmploymentTypes()
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Builds an empty DataSet with an EmploymentType table. Both columns are required, EMP_TYPE is
    ''' an untyped String column, and EMP_NAME is limited to 50 characters.
    ''' </summary>
    Public Function GetNewEmploymentTypeDS() As DataSet

        Dim colReportTypes As DataColumn
        Dim tblReportTypes As DataTable
        Dim dstTemp As DataSet

        Try

            dstTemp = New DataSet
            ' Construct the DS EmploymentType table
            tblReportTypes = dstTemp.Tables.Add("EmploymentType")
            'Create new DataColumn, set DataType, ColumnName and add to DataTable
            colReportTypes = New DataColumn("EMP_TYPE")
            colReportTypes.AllowDBNull = False
            tblReportTypes.Columns.Add(colReportTypes)
            ' Create the EMP_NAME column.
            colReportTypes = New DataColumn("EMP_NAME", Type.GetType("System.String"))
            colReportTypes.AllowDBNull = False
            colReportTypes.MaxLength = 50
            tblReportTypes.Columns.Add(colReportTypes)
            ' Set the return value.
            GetNewEmploymentTypeDS = dstTemp

        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function AddEmploymentType(ByVal EmploymentType As DataSet) As Boolean

        Try
            AddEmploymentType = objTelumDAParameter.AddEmploymentType(EmploymentType)
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Takes no key, so which rows are removed is decided entirely by the data object.
    ''' </summary>
    Public Function DeleteEmploymentType() As Boolean

        Try
            DeleteEmploymentType = objTelumDAParameter.DeleteEmploymentType()
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

#Region "Household Types"

    Public Function GetHouseholdTypes() As DataSet

        Try
            GetHouseholdTypes = objTelumDAParameter.GetHouseholdTypes()
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Same shape as the employment template: a HouseholdType table with required HH_TYPE and
    ''' HH_NAME columns, HH_NAME capped at 50 characters.
    ''' </summary>
    Public Function GetNewHouseholdTypeDS() As DataSet

        Dim colHouseholdTypes As DataColumn
        Dim tblHouseholdTypes As DataTable
        Dim dstTemp As DataSet

        Try

            dstTemp = New DataSet
            ' Construct the DS HouseholdType table
            tblHouseholdTypes = dstTemp.Tables.Add("HouseholdType")
            'Create new DataColumn, set DataType, ColumnName and add to DataTable
            colHouseholdTypes = New DataColumn("HH_TYPE")
            colHouseholdTypes.AllowDBNull = False
            tblHouseholdTypes.Columns.Add(colHouseholdTypes)
            ' Create the HH_NAME column.
            colHouseholdTypes = New DataColumn("HH_NAME", Type.GetType("System.String"))
            colHouseholdTypes.AllowDBNull = False
            colHouseholdTypes.MaxLength = 50
            tblHouseholdTypes.Columns.Add(colHouseholdTypes)
            ' Set the return value.
            GetNewHouseholdTypeDS = dstTemp

        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function AddHouseholdType(ByVal Household As DataSet) As Boolean

        Try
            AddHouseholdType = objTelumDAParameter.AddHouseholdType(Household)
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Like DeleteEmploymentType, it passes no argument, so the data object alone chooses what is
    ''' removed.
    ''' </summary>
    Public Function DeleteHouseholdType() As Boolean

        Try
            DeleteHouseholdType = objTelumDAParameter.DeleteHouseholdType()
        Catch ex As System.Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

End Class
