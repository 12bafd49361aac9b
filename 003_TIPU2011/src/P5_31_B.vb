''' <summary>
''' Screen P5.31-B: opened by Next on the comments screen P4_30_D; OK returns to the report behind
''' it.
''' </summary>
Public Class P5_31_B

End Class
