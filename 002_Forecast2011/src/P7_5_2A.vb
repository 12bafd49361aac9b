Public Class P7_5_2A

End Class
