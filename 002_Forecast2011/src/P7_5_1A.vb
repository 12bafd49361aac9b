Public Class P7_5_1A

End Class
