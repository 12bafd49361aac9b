' Stand-in for the ArcMap and ArcCatalog host applications (ESRI.ArcGIS.Framework, .ArcMap, .ArcCatalog). The
' real programs are not on this machine: an ApplicationClass is a map session without a window that stays
' registered until Shutdown, which tells every AppROT listener that the application was removed.
Namespace ESRI.ArcGIS.Framework

    Public Interface IDocument
    End Interface

    Public Interface IApplication
        Sub Shutdown()
    End Interface

    ''' <summary>The reference to a running application that AppRemoved hands on.</summary>
    Public Class AppRef
    End Class

    Public Delegate Sub IAppROTEvents_AppRemovedEventHandler(ByVal pApp As AppRef)

    Public Interface IAppROTEvents_Event
        Event AppRemoved As IAppROTEvents_AppRemovedEventHandler
    End Interface

    ''' <summary>The running object table of the map applications: raises AppRemoved when one shuts down.</summary>
    Public Class AppROT
        Implements IAppROTEvents_Event

        Friend Shared Event ApplicationRemoved As IAppROTEvents_AppRemovedEventHandler
        Public Event AppRemoved As IAppROTEvents_AppRemovedEventHandler Implements IAppROTEvents_Event.AppRemoved

        Public Sub New()
            AddHandler ApplicationRemoved, AddressOf OnApplicationRemoved
        End Sub

        Private Sub OnApplicationRemoved(ByVal pApp As AppRef)
            RaiseEvent AppRemoved(pApp)
        End Sub

        Friend Shared Sub Remove(ByVal pApp As AppRef)
            RaiseEvent ApplicationRemoved(pApp)
        End Sub
    End Class

End Namespace

Namespace ESRI.ArcGIS.ArcMap

    Public Class ApplicationClass
        Implements ESRI.ArcGIS.Framework.IApplication

        Private running As Boolean = True

        Public Sub Shutdown() Implements ESRI.ArcGIS.Framework.IApplication.Shutdown
            If Not running Then Return
            running = False
            ESRI.ArcGIS.Framework.AppROT.Remove(New ESRI.ArcGIS.Framework.AppRef)
        End Sub
    End Class

End Namespace

Namespace ESRI.ArcGIS.ArcCatalog

    Public Class ApplicationClass
    End Class

End Namespace
