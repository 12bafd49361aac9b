' Stand-in for Microsoft Access's application layer (Access.Application) on the Jet stand-in engine
' (Engine.vb). Access is a host program: a macro such as "transfer" lives in the real .mdb and cannot be
' known, so Run does nothing. DoCmd.CopyObject copies a table inside the current database.
Namespace Microsoft.Office.Interop.Access
    Public Enum AcObjectType
        acTable = 0
    End Enum

    Public Class Application
        Friend data As DataSet

        Public Sub New()
            DoCmd = New DoCmd(Me)
        End Sub

        Public Property Visible As Boolean

        Public ReadOnly Property DoCmd As DoCmd

        Public Sub OpenCurrentDatabase(ByVal FilePath As String)
            data = Jet.Engine.Open(FilePath)
        End Sub

        Public Sub Run(ByVal Procedure As String)
        End Sub

        Public Sub RefreshDatabaseWindow()
        End Sub

        Public Sub CloseCurrentDatabase()
            data = Nothing
        End Sub

        Public Sub Quit()
            CloseCurrentDatabase()
        End Sub
    End Class

    <ProgId("Access.Application")>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class DoCmd
        Private ReadOnly owner As Application

        Friend Sub New(ByVal owner As Application)
            Me.owner = owner
        End Sub

        ' Copies table SourceObjectName to NewName in the current database, replacing a table of that name.
        Public Sub CopyObject(Optional ByVal DestinationDatabase As Object = Nothing, Optional ByVal NewName As Object = Nothing, Optional ByVal SourceObjectType As AcObjectType = AcObjectType.acTable, Optional ByVal SourceObjectName As Object = Nothing)
            Dim data = owner.data
            Dim copy = Jet.Engine.Table(data, SourceObjectName).Copy()
            Dim old = Jet.Engine.FindTable(data, NewName)
            If old IsNot Nothing Then data.Tables.Remove(old)
            copy.TableName = NewName
            data.Tables.Add(copy)
            Jet.Engine.Save(data)
        End Sub
    End Class
End Namespace
