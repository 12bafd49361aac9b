Public Class P7_5_3A

End Class
