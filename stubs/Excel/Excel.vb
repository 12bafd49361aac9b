' Stand-in for Microsoft Excel and its automation types (Microsoft.Office.Interop.Excel): Excel is a host program
' that is not to be had here. It opens nothing and runs no macros; it plays an Office 2010 install whose Library
' folder (Excel\Office14\Library beside this assembly) holds placeholder Analysis ToolPak files, and its
' WorksheetFunction.NormDist computes the normal distribution. CreateObject finds Application by its ProgId.

Namespace Microsoft.Office.Interop.Excel

    Public Interface [Global]
        ReadOnly Property Application As Application
    End Interface

    Public Class GlobalClass
        Implements [Global]

        Public ReadOnly Property Application As Application = New Application Implements [Global].Application
    End Class

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property EnableEvents As Boolean = True
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks
        Public ReadOnly Property AddIns As New AddIns
        Public ReadOnly Property WorksheetFunction As New WorksheetFunction

        Public ReadOnly Property LibraryPath As String
            Get
                Return IO.Path.GetDirectoryName(GetType(Application).Assembly.Location) & "\Excel\Office14\Library"
            End Get
        End Property

        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly openBooks As New List(Of Workbook)

        Public Function Add() As Workbook
            openBooks.Add(New Workbook("Book" & (openBooks.Count + 1)))
            Return openBooks.Last()
        End Function

        ' As Excel, a file that is not there raises an error.
        Public Function Open(filename As String) As Workbook
            If Not IO.File.Exists(filename) Then Throw New COMException("'" & filename & "' could not be found.")
            openBooks.Add(New Workbook(filename.Substring(filename.LastIndexOfAny({"\"c, "/"c}) + 1)))
            Return openBooks.Last()
        End Function

        Default Public ReadOnly Property Item(name As String) As Workbook
            Get
                Return openBooks.First(Function(book) String.Equals(book.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Sub Close()
            openBooks.Clear()
        End Sub
    End Class

    Public Class Workbook
        Friend ReadOnly Name As String

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public Sub RunAutoMacros(which As Integer)
        End Sub
    End Class

    Public Class AddIns
        Public Function Add(filename As String, copyFile As Object) As AddIn
            If Not IO.File.Exists(filename) Then Throw New COMException("'" & filename & "' could not be found.")
            Return New AddIn
        End Function
    End Class

    Public Class AddIn
        Public Property Installed As Boolean
    End Class

    Public Class WorksheetFunction
        ' The normal distribution of x: cumulative, or its density. As Excel, a standard deviation of zero or less
        ' raises an error.
        Public Function NormDist(x As Double, mean As Double, standardDev As Double, cumulative As Boolean) As Double
            If standardDev <= 0 Then Throw New COMException("Unable to get the NormDist property of the WorksheetFunction class")
            If cumulative Then Return Normal.CDF(mean, standardDev, x)
            Return Normal.PDF(mean, standardDev, x)
        End Function
    End Class

End Namespace
