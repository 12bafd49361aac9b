''' <summary>
''' Wait form that P6_10C shows while LANCON runs in Excel: the Loading form with its own message.
''' </summary>
Public Class LANCON_loading
    Inherits Loading

    Public Sub New()
        lblMarquee.Text = "Running LANCON................... Please be patient!!!"
    End Sub
End Class
