' Stand-in for ArcGIS's licensing (ESRI.ArcGIS.esriSystem): ArcGIS is not on this machine, so no product
' licence can ever be checked out. Every request is refused as not licensed; there is no key and no setting.
Namespace ESRI.ArcGIS.esriSystem

    Public Enum esriLicenseProductCode
        esriLicenseProductCodeArcView = 40
    End Enum

    Public Enum esriLicenseExtensionCode
        esriLicenseExtensionCodeSpatialAnalyst = 10
    End Enum

    Public Enum esriLicenseStatus
        esriLicenseAvailable = 10
        esriLicenseNotLicensed = 20
        esriLicenseCheckedOut = 40
    End Enum

    ''' <summary>The licence manager of the ArcGIS runtime: it always refuses.</summary>
    Public Class AoInitialize
        Public Function IsProductCodeAvailable(ByVal ProductCode As esriLicenseProductCode) As esriLicenseStatus
            Return esriLicenseStatus.esriLicenseNotLicensed
        End Function

        Public Function Initialize(ByVal ProductCode As esriLicenseProductCode) As esriLicenseStatus
            Return esriLicenseStatus.esriLicenseNotLicensed
        End Function

        Public Function CheckOutExtension(ByVal ExtensionCode As esriLicenseExtensionCode) As esriLicenseStatus
            Return esriLicenseStatus.esriLicenseNotLicensed
        End Function

        Public Sub Shutdown()
        End Sub
    End Class

End Namespace
