' Data access for the employment and household type lists in parameters.mdb under
' app_path\TELUM_SYS, used through TelumBLParameter. Reads fill tables named EmploymentType and
' HouseholdType, the same names TelumBLParameter's new-DataSet builders create. Inserts read only
' row 0 of those tables.
Option Strict On
Imports System.Data.OleDb

Public Class TelumDAParameters
    Inherits TelumDABase

    Public Sub New()
        MyBase.New(app_path & "\TELUM_SYS\parameters.mdb")
    End Sub

    Public Overloads Sub Dispose()
        MyBase.Dispose()

    End Sub

    'EMPLOYMENTTYPE
    Public Function GetEmploymentTypes() As DataSet

        Try
            Dim ds As New DataSet

            SQL = "usp_SelectEmployments"
            FillDataSet(ds, "EmploymentType")

            Return ds

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function AddEmploymentType(ByVal EmploymentType As DataSet) As Boolean

        Try

            SQL = "usp_InsertEmployment"
            InitializeCommand()
            ' EMP_TYPE and EMP_NAME come from the first row only, so further rows in the DataSet
            ' are not written and each call adds one type.
            AddParameter("@EMP_TYPE", OleDbType.Integer, 32, EmploymentType.Tables("EmploymentType").Rows(0).Item("EMP_TYPE"))
            AddParameter("@EMP_NAME", OleDbType.VarChar, 50, EmploymentType.Tables("EmploymentType").Rows(0).Item("EMP_NAME"))

            Return CBool(ExecuteStoredProcedure())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function DeleteEmploymentType() As Boolean

        Try

            SQL = "usp_DeleteEmployment"
            ' No parameters are passed, so which rows get deleted is decided entirely by the saved
            ' query.
            InitializeCommand()

            Return CBool(ExecuteStoredProcedure())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


    'HOUSEHOLDTYPE
    Public Function GetHouseholdTypes() As DataSet

        Try
            Dim ds As New DataSet

            SQL = "usp_SelectHouseholds"
            FillDataSet(ds, "HouseholdType")

            Return ds

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function AddHouseholdType(ByVal HouseholdType As DataSet) As Boolean

        Try

            SQL = "usp_InsertHousehold"
            InitializeCommand()
            ' Same single-row rule as employment types: HH_TYPE and HH_NAME come from row 0, and
            ' the name is sent as a VarChar of up to 50 characters.
            AddParameter("@HH_TYPE", OleDbType.Integer, 32, HouseholdType.Tables("HouseholdType").Rows(0).Item("HH_TYPE"))
            AddParameter("@HH_NAME", OleDbType.VarChar, 50, HouseholdType.Tables("HouseholdType").Rows(0).Item("HH_NAME"))

            Return CBool(ExecuteStoredProcedure())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function DeleteHouseholdType() As Boolean

        Try

            SQL = "usp_DeleteHousehold"
            InitializeCommand()

            ' The result goes through CBool, so a zero result reads as False.
            Return CBool(ExecuteStoredProcedure())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

End Class
