''' <summary>
''' Screen P5.31-A: IMPD.TXT was not found or could not be read. OK returns to the screen that
''' opened it (prior_screen), which stays open behind it.
''' </summary>
Public Class P5_31_A

End Class
