' Stand-in for the support functions of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6),
' which is not to be had here: the ones the programs call.

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ' As VB6's Format: a numeric string is formatted as the number it holds, any other string stays as it is.
        Public Function Format(expression As Object, Optional style As String = "") As String
            If expression Is Nothing OrElse TypeOf expression Is DBNull Then Return ""
            If TypeOf expression Is String Then
                If Not IsNumeric(expression) Then Return CStr(expression)
                expression = CDbl(expression)
            End If
            Return Strings.Format(expression, style)
        End Function

        Public Function GetItemString(list As ListBox, index As Integer) As String
            Return list.GetItemText(list.Items(index))
        End Function

        Public Function GetItemString(list As ComboBox, index As Integer) As String
            Return list.GetItemText(list.Items(index))
        End Function

        Public Sub SetItemString(list As ListBox, index As Integer, item As String)
            list.Items(index) = item
        End Sub

        Public Function CopyArray(source As Array) As Array
            If source Is Nothing Then Return Nothing
            Return CType(source.Clone(), Array)
        End Function

        Public Function TwipsToPixelsY(twips As Double) As Double
            Return twips * ScreenDpiY() / 1440
        End Function

        Public Function PixelsToTwipsY(pixels As Double) As Double
            Return pixels * 1440 / ScreenDpiY()
        End Function

        Private Function ScreenDpiY() As Single
            Using g = Graphics.FromHwnd(IntPtr.Zero)
                Return g.DpiY
            End Using
        End Function

        ' Makes the button the default (Enter) button of its form, or stops it being that.
        Public Sub SetDefault(button As Button, value As Boolean)
            Dim form = button.FindForm()
            If value Then
                form.AcceptButton = button
            ElseIf form.AcceptButton Is button Then
                form.AcceptButton = Nothing
            End If
        End Sub

    End Module

End Namespace
