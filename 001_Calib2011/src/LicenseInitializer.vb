''' <summary>
''' Checks out the ArcGIS licence that start-up asks for (My.MyApplication) and releases it when the
''' program shuts down. When no product can be checked out, LicenseMessage tells why.
''' </summary>
Friend Class LicenseInitializer

    Private m_AoInit As New ESRI.ArcGIS.esriSystem.AoInitialize
    Private m_Message As String = ""

    ''' <summary>
    ''' Tries the products in order; the first one checked out is kept, and then every extension must
    ''' check out too.
    ''' </summary>
    Public Function InitializeApplication(ByVal productCodes() As ESRI.ArcGIS.esriSystem.esriLicenseProductCode, _
                                          ByVal extensionLics() As ESRI.ArcGIS.esriSystem.esriLicenseExtensionCode) As Boolean
        Dim status As ESRI.ArcGIS.esriSystem.esriLicenseStatus

        m_Message = "No ArcGIS product licence was requested."
        For Each product As ESRI.ArcGIS.esriSystem.esriLicenseProductCode In productCodes
            status = m_AoInit.IsProductCodeAvailable(product)
            If status = ESRI.ArcGIS.esriSystem.esriLicenseStatus.esriLicenseAvailable Then status = m_AoInit.Initialize(product)
            If status = ESRI.ArcGIS.esriSystem.esriLicenseStatus.esriLicenseCheckedOut Then
                For Each extension As ESRI.ArcGIS.esriSystem.esriLicenseExtensionCode In extensionLics
                    status = m_AoInit.CheckOutExtension(extension)
                    If status <> ESRI.ArcGIS.esriSystem.esriLicenseStatus.esriLicenseCheckedOut Then
                        m_Message = "ArcGIS extension " & extension.ToString() & ": " & status.ToString() & "."
                        Return False
                    End If
                Next
                m_Message = "ArcGIS product " & product.ToString() & " is checked out."
                Return True
            End If
            m_Message = "ArcGIS product " & product.ToString() & ": " & status.ToString() & "."
        Next
        Return False
    End Function

    Public Function LicenseMessage() As String
        Return m_Message
    End Function

    Public Sub ShutdownApplication()
        m_AoInit.Shutdown()
    End Sub

End Class
