Public Class P7_5_4A

End Class
