''' <summary>
''' Screen P4.30-c: comment on a correlation in the high band of P4_30.
''' </summary>
Public Class P4_30_c

End Class
