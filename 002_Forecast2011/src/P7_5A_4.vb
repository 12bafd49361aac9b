Public Class P7_5A_4

End Class
