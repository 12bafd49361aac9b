Public Class P7_5A_3

End Class
