''' <summary>
''' Screen P4.30-b: comment on a correlation in the low band of P4_30.
''' </summary>
Public Class P4_30_b

End Class
