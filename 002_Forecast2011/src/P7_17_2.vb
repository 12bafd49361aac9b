Public Class P7_17_2

End Class
