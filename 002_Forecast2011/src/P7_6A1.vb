Public Class P7_6A1

End Class
