Option Strict On
Imports System.Data.OleDb
'**************************************************************************************************************
'* Class:   TelumBLParameter
'* Purpose: Facade | Enterprise Business Logic class for handling validations and exceptional events, then pass 
'*             data to the database managment object
'* Date:    05 April 2006
'* Primary Inputs:  various business objects (enterprise objects)
'* Primary Outputs: various business objects (enterprise objects) or number of effected rows
'**************************************************************************************************************
''' <summary>
''' Wraps TelumDAParameters for employment and household type lists. Failures are rethrown as a
''' plain Exception with the original message and inner exception.
''' </summary>
Public Class TelumBLParameter
    Implements IDisposable

    Private objTelumDAParameter As TelumDAParameters
    Private disposed As Boolean = False

    Public Sub New()
        objTelumDAParameter = New TelumDAParameters()
    End Sub

    ''' <summary>
    ''' The disposed flag ensures the data object is disposed only once.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            objTelumDAParameter.Dispose()
            objTelumDAParameter = Nothing
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


#Region "EmploymentType"
    Public Function GetEmploymentTypes() As DataSet
        Try
            Return objTelumDAParameter.GetEmploymentTypes()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Table and column names must match what AddEmploymentType reads: EmploymentType, EMP_TYPE and
    ''' EMP_NAME.
    ''' </summary>
    Public Function GetNewEmploymentTypeDS() As DataSet

        Try
            Dim ds As New DataSet

            Dim dt As DataTable

            Dim dc As DataColumn

            'Create the DataSet Table
            dt = ds.Tables.Add("EmploymentType")

            'Id
            dc = New DataColumn("EMP_TYPE")
            ' EMP_TYPE has no type given, so it defaults to String. It is sent to the database as
            ' an integer, so it must hold a whole number.
            dc.AllowDBNull = False
            dt.Columns.Add(dc)

            'Name
            dc = New DataColumn("EMP_NAME", Type.GetType("System.String"))
            dc.AllowDBNull = False
            ' Matches the 50-character VarChar parameter for @EMP_NAME.
            dc.MaxLength = 50
            dt.Columns.Add(dc)

            'return the datasource
            Return ds

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function AddEmploymentType(ByVal EmploymentType As DataSet) As Boolean

        Try
            Return objTelumDAParameter.AddEmploymentType(EmploymentType)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Takes no key, so usp_DeleteEmployment alone decides which rows are removed.
    ''' </summary>
    Public Function DeleteEmploymentType() As Boolean

        Try
            Return objTelumDAParameter.DeleteEmploymentType()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
#End Region

#Region "HouseholdType"
    Public Function GetHouseholdTypes() As DataSet
        Try
            Return objTelumDAParameter.GetHouseholdTypes()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Table and column names must match what AddHouseholdType reads: HouseholdType, HH_TYPE and
    ''' HH_NAME. HH_TYPE defaults to String but must convert to an integer.
    ''' </summary>
    Public Function GetNewHouseholdTypeDS() As DataSet

        Try
            Dim ds As New DataSet

            Dim dt As DataTable

            Dim dc As DataColumn

            'Create the DataSet Table
            dt = ds.Tables.Add("HouseholdType")

            'Id
            dc = New DataColumn("HH_TYPE")
            dc.AllowDBNull = False
            dt.Columns.Add(dc)

            'Name
            dc = New DataColumn("HH_NAME", Type.GetType("System.String"))
            dc.AllowDBNull = False
            dc.MaxLength = 50
            dt.Columns.Add(dc)

            'return the datasource
            Return ds

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function AddHouseholdType(ByVal Household As DataSet) As Boolean

        Try
            Return objTelumDAParameter.AddHouseholdType(Household)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Takes no key, so usp_DeleteHousehold alone decides which rows are removed.
    ''' </summary>
    Public Function DeleteHouseholdType() As Boolean

        Try
            Return objTelumDAParameter.DeleteHouseholdType()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
#End Region


End Class
