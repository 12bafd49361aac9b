' Stand-in for the Scripting runtime (FileSystemObject, Dictionary), which is not to be had here: the members the
' programs call, doing their work through System.IO and a dictionary. CreateObject finds the classes by ProgId.

Namespace Scripting

    Public Enum IOMode
        ForWriting = 2
    End Enum

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(fileSpec As String) As Boolean
            Return IO.File.Exists(fileSpec)
        End Function

        Public Function GetFile(filePath As String) As File
            Return New File(filePath)
        End Function

        ' Opens the file for writing (the one mode the programs use), creating it where it is missing.
        Public Function OpenTextFile(fileName As String, mode As IOMode, create As Boolean) As TextStream
            Return New TextStream(fileName)
        End Function
    End Class

    Public Class File
        Private ReadOnly filePath As String

        Friend Sub New(filePath As String)
            Me.filePath = filePath
        End Sub

        Public ReadOnly Property DateLastModified As Date
            Get
                Return IO.File.GetLastWriteTime(filePath)
            End Get
        End Property
    End Class

    Public Class TextStream
        Private ReadOnly writer As IO.StreamWriter

        Friend Sub New(fileName As String)
            writer = New IO.StreamWriter(fileName)
        End Sub

        Public Sub WriteLine(text As String)
            writer.Write(text & vbCrLf)
        End Sub

        Public Sub Close()
            writer.Close()
        End Sub
    End Class

    ' Keys and items in the order they were added; reading the item of a missing key adds that key, as the
    ' Scripting dictionary does.
    <ProgId("Scripting.Dictionary")>
    Public Class Dictionary
        Private ReadOnly entries As New Dictionary(Of Object, Object)

        Public Sub Add(key As Object, item As Object)
            entries.Add(key, item)
        End Sub

        Public Function Exists(key As Object) As Boolean
            Return entries.ContainsKey(key)
        End Function

        Default Public Property Item(key As Object) As Object
            Get
                If Not entries.ContainsKey(key) Then entries.Add(key, Nothing)
                Return entries(key)
            End Get
            Set(value As Object)
                entries(key) = value
            End Set
        End Property

        Public Function Keys() As Object()
            Return entries.Keys.ToArray()
        End Function
    End Class

End Namespace
