' Data access for forecast constraints stored in BL_FORCST_IN2.mdb under app_path\TELUM_SYS, built
' on TelumDABase. Each method sets the inherited SQL to a saved query name and calls
' InitializeCommand before adding any parameters. It then either fills a table named Constraints
' or executes the query. Write methods read only the first row of the passed DataSet's Constraints
' table, using the column names from TelumBLForcastIn.GetNewConstraintDS.
Option Strict On

Imports System.Data.OleDb

Public Class TelumDAForecastIns
    Inherits TelumDABase

    Public Sub New()
        MyBase.New(app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
    End Sub

    Public Overloads Sub Dispose()
        MyBase.Dispose()
    End Sub

    Public Function GetConstraints() As DataSet

        Try

            Dim ds As New DataSet

            SQL = "usp_SelectConstraints"
            FillDataSet(ds, "Constraints")

            Return ds

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Function GetConstraint(ByVal Period As Integer, ByVal ConstraintType As Integer, ByVal emphh As String) As DataSet

        Try

            Dim ds As New DataSet

            SQL = "usp_SelectConstraint"
            InitializeCommand()
            ' OleDb binds parameters by position, so this order has to match the saved query's
            ' parameter list.
            AddParameter("@Period", OleDbType.Integer, 32, Period)
            AddParameter("@ConstraintType", OleDbType.Integer, 32, ConstraintType)
            AddParameter("@emphh", OleDbType.VarChar, 50, emphh)

            FillDataSet(ds, "Constraints")

            Return ds

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function GetMaxID() As Integer

        Try

            Dim returnValue As Integer
            Dim tmpValue As Object

            SQL = "usp_MaxIDConstraint"
            InitializeCommand()

            ' ExecuteScalar needs an open connection, so the connection is opened first.
            OpenConnection()
            tmpValue = Command.ExecuteScalar
            ' DBNull means there is no highest ID yet, so the first ID is 1. Otherwise the next ID
            ' is the highest plus one, so 41 becomes 42. A Nothing result would also give 1,
            ' because CInt(Nothing) is 0 and 1 is then added.
            If tmpValue Is DBNull.Value Then
                returnValue = 1
            Else
                returnValue = CInt(tmpValue)
                returnValue += 1
            End If

            Return returnValue

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function AddConstraint(ByVal Constraint As DataSet) As Boolean

        Try

            SQL = "usp_InsertConstraint"
            InitializeCommand()
            ' Only row 0 of the Constraints table is sent, so any extra rows are ignored. A
            ' missing table or an empty row collection throws. Column year feeds @Period and
            ' contype feeds @ConstraintType.
            AddParameter("@Period", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("year"))
            AddParameter("@ConstraintType", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("contype"))
            AddParameter("@emphh", OleDbType.VarChar, 50, Constraint.Tables("Constraints").Rows(0).Item("EMPHH"))
            AddParameter("@zone", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("zone"))
            AddParameter("@type", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("type"))
            AddParameter("@typename", OleDbType.VarChar, 50, Constraint.Tables("Constraints").Rows(0).Item("typename"))
            AddParameter("@value", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("value"))

            ' CBool turns a numeric result of 0 into False and any other value into True.
            Return CBool(ExecuteStoredProcedure())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function UpdateConstraint(ByVal Constraint As DataSet) As Boolean

        Try

            SQL = "usp_UpdateConstraint"
            InitializeCommand()
            AddParameter("@Period", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("year"))
            AddParameter("@ConstraintType", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("contype"))
            AddParameter("@emphh", OleDbType.VarChar, 50, Constraint.Tables("Constraints").Rows(0).Item("EMPHH"))
            AddParameter("@zone", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("zone"))
            AddParameter("@type", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("type"))
            AddParameter("@typename", OleDbType.VarChar, 50, Constraint.Tables("Constraints").Rows(0).Item("typename"))
            AddParameter("@value", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("value"))
            ' ID is added last, after all the values being written, so it must also stay last in
            ' the update query's parameter order.
            AddParameter("@ID", OleDbType.Integer, 32, Constraint.Tables("Constraints").Rows(0).Item("ID"))

            Return CBool(ExecuteStoredProcedure())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

    Public Function DeleteConstraint(ByVal ConstraintID As Integer) As Boolean

        Try

            SQL = "usp_DeleteConstraint"
            InitializeCommand()
            ' Takes the ID as a plain Integer, unlike add and update, which read it from a DataSet
            ' row.
            AddParameter("@ID", OleDbType.Integer, 32, ConstraintID)

            Return CBool(ExecuteStoredProcedure())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

End Class
