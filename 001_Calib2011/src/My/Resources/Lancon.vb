Namespace My.Resources

    ' The LANCON button images (P6_10C), which only Calib uses; the suite's other images come from 002.
    Partial Friend Module Resources

        Private lanconMan As New Global.System.Resources.ResourceManager("Calib2011.Lancon", GetType(Resources).Assembly)

        Friend ReadOnly Property lancon_on() As System.Drawing.Bitmap
            Get
                Return CType(lanconMan.GetObject("lancon.on", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lancon_off() As System.Drawing.Bitmap
            Get
                Return CType(lanconMan.GetObject("lancon.off", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lancon_disable() As System.Drawing.Bitmap
            Get
                Return CType(lanconMan.GetObject("lancon.disable", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
