Public Class P7_13A

End Class
