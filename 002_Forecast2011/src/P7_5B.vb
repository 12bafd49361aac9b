Public Class P7_5B

End Class
