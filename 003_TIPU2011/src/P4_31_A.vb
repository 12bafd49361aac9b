''' <summary>
''' Screen P4.31-A: comment on a current to lag employment correlation of P4_30_1 in the no-
''' correlation band.
''' </summary>
Public Class P4_31_A

End Class
