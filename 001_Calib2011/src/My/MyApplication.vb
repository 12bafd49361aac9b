Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.esriSystem


Namespace My

Partial Friend Class MyApplication

    'LicenseInitializer must be created on startup so that the 
    'initialization occurs before any objects are used
    Private m_AOLicenseInitializer As New LicenseInitializer

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        'ESRI License Initializer generated code.
        'Do not make changes to this code.
        If Not (m_AOLicenseInitializer.InitializeApplication(New esriLicenseProductCode() {esriLicenseProductCode.esriLicenseProductCodeArcView}, _
        New esriLicenseExtensionCode() {})) Then
            MsgBox(m_AOLicenseInitializer.LicenseMessage() & vbCrLf & vbCrLf & _
            "This application could not initialize with the correct ArcGIS license and will shutdown.")
            ' Release whatever the initializer set up before cancelling, since startup stops here.
            m_AOLicenseInitializer.ShutdownApplication()
            ' Cancelling startup ends the application before frmStartup is created, so no
            ' ArcObjects are used without a licence.
            e.Cancel = True
            Return
        End If
        'End ESRI License Initializer generated code.

    End Sub

    ''' <summary>
    ''' Releases the licence checked out at startup once the main form closes.
    ''' </summary>
    Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
        'ESRI License Initializer generated code.
        'Do not make changes to this code.
        m_AOLicenseInitializer.ShutdownApplication()

    End Sub
End Class
End Namespace
