Public Class P7_5A_2

End Class
