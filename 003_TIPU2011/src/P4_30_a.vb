''' <summary>
''' Screen P4.30-a: comment on a correlation in the no-correlation band of P4_30.
''' </summary>
Public Class P4_30_a

End Class
