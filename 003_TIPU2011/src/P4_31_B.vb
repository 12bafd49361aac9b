''' <summary>
''' Screen P4.31-B: comment on a current to lag employment correlation of P4_30_1 below the expected
''' range.
''' </summary>
Public Class P4_31_B

End Class
