''' <summary>
''' Screen Map It 6: MAP IT loads the GIS files into TELUM2011.gdb and opens the map, which Shutdown
''' ends; Next begins the questions about the highlighted zones.
''' </summary>
Public Class mapit_6

    Dim m_appROTEvent As ESRI.ArcGIS.Framework.IAppROTEvents_Event = Nothing

    Private Sub mapit_6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SharedVariablesAndConstants.m_application = Nothing
        m_appROTEvent = Nothing
    End Sub

    Private Sub cmdMapIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMapIt.Click

        ' The loading form paints before this form minimizes and the map session starts.
        Loading.Show()
        Call Windows.Forms.Application.DoEvents()
        Me.WindowState = FormWindowState.Minimized

        Dim strTmp As String
        On Error GoTo L0

        ' AppRemovedResetUI enables the buttons again when the map session ends.
        Me.cmdMapIt.Enabled = False
        Me.btnExit.Enabled = False
        Me.btnPrint.Enabled = False
        Me.btnNext.Enabled = False
        Me.btnBack.Enabled = False

        Call Me.StartTelum("CheckZones")

        Loading.WindowState = FormWindowState.Minimized

        Exit Sub
L0:
        ' Error 514: the conversion has already shown its message.
        If Err.Number <> ignoreErrorNumber Then
            strTmp = "Check Zones Click: Error " & Str$(Err.Number) & " - " & Err.Description
            MsgBox(strTmp, , "Error")
        End If
        Me.WindowState = FormWindowState.Normal
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub AppRemovedResetUI(ByVal pApp As ESRI.ArcGIS.Framework.AppRef)
        Loading.Close()
        Me.btnShutdown.Enabled = False
        Me.cmdMapIt.Enabled = True
        Me.btnExit.Enabled = True
        Me.btnPrint.Enabled = True
        Me.btnNext.Enabled = True
        Me.btnBack.Enabled = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Converts the GIS files into the tables of TELUM2011.gdb, then starts the map application and
    ''' offers Shutdown. A failed conversion has already shown its message, so it raises error 514.
    ''' </summary>
    Public Sub StartTelum(ByVal sPart As String)
        If Not cmdConvertTelumFilesToCSV(sPart) Then Err.Raise(ignoreErrorNumber)
        m_application = New ESRI.ArcGIS.ArcMap.ApplicationClass
        m_appROTEvent = New ESRI.ArcGIS.Framework.AppROT
        AddHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        btnShutdown.Visible = True
        btnShutdown.Enabled = True
    End Sub

    Private Sub btnShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutdown.Click
        m_application.Shutdown()
        RemoveHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        m_application = Nothing
    End Sub

    Private Sub cmdMapIt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMapIt.MouseEnter
        cmdMapIt.BackgroundImage = My.Resources.mapit_on
    End Sub

    Private Sub cmdMapIt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMapIt.MouseLeave
        cmdMapIt.BackgroundImage = My.Resources.mapit_off
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_5_1.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mapit_7.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_6"
        f_exit = "mapit_5_1"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
