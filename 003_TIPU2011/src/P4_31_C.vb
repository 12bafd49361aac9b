''' <summary>
''' Screen P4.31-C: comment on a current to lag employment correlation of P4_30_1 above the expected
''' range.
''' </summary>
Public Class P4_31_C

End Class
