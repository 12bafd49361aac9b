Public Class P7_5A_1

End Class
