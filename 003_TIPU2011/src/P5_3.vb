''' <summary>
''' Screen P5.3: explains "no relationship", the link of P5_2.
''' </summary>
Public Class P5_3

End Class
