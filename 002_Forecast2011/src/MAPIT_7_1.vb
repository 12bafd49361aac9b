Imports ADODB
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.ConversionTools
Imports ESRI.ArcGIS.Version
Imports ESRI.ArcGIS.DataSourcesGDB
Imports Scripting

Partial Public Class MAPIT_7_1


    Private m_application As ESRI.ArcGIS.Framework.IApplication
    Private m_pDoc As ESRI.ArcGIS.Framework.IDocument
    Private m_AppHWnd As Integer = 0
    Private m_appROTEvent As ESRI.ArcGIS.Framework.IAppROTEvents_Event

    Public Declare Auto Function GetLastActivePopup Lib "user32" (ByVal hwndOwnder As Integer) As Integer

    Public Sub New()
        InitializeComponent()
        ' btnShutdown is hidden at design time and its handler is attached only here. Adding a
        ' Handles clause as well would make the click run twice.
        AddHandler btnShutdown.Click, AddressOf btnShutdown_Click
    End Sub

    Private Sub MAPIT_7_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through over the form background.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Only Exit, Back and Next are left visible on this screen.
        Call ButtonVisible()
 
    End Sub

    ''' <summary>
    ''' Dropping the ArcMap references here means nothing is still held on this form after it
    ''' closes.
    ''' </summary>
    Private Sub MAPIT_7_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        m_application = Nothing
        m_appROTEvent = Nothing

    End Sub

    Private Sub btnMapIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMapIt.Click
        Dim errMsg As String
        Dim strCurrentDataYear As String
        Dim lineNumber As Integer
        Dim fso As Scripting.FileSystemObject
        Dim shapefileJoinFieldPath As String

        Call Loading.Show()
        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Minimized
        ' Errors raised before this line, while showing Loading or minimizing, are not routed to
        ' ErrorHandler.
        On Error GoTo ErrorHandler

        'Disable this button to prevent the user from clicking twice
        btnMapIt.Enabled = False

        'Disable the other buttons
        btnExit.Enabled = False
        btnNext.Enabled = False
        btnBack.Enabled = False

        'Load all the variables from the settings file
        If Not LoadSettingsFile.LoadSettingsVars() Then GoTo Exit_Sub

        'Set up the array of land use category codes
        If Not SetUpLandUseCategoryCodes() Then GoTo Exit_Sub

        'Set the global variable for the current year being mapped
        'This needs to be done after Settings.txt is opened and read above
        strCurrentDataYear = CStr(hSettingsFile.Item("The current data year"))
        If strCurrentDataYear = "" Then
            MsgBox("Error in Mapping Options Click: The current data year line was not found in settings.txt.")
            GoTo Exit_Sub
        Else
            lineNumber = 1
            ' This must come after LoadSettingsVars, because hSettingsFile is filled there.
            mCurrentDataYear = LoadSettingsFile.ParseCategoriesLine(strCurrentDataYear, lineNumber)(0)
        End If

        'Load the following db tables into a collection of variables before policy zones & change parcels are made.
        'This is necessary to remember what the original policies were before any changes are made.
        If Not LoadPolicyDBs.LoadPoliciesFromDB() Then GoTo Exit_Sub

        'Convert all the TELUM output files to .csv
        'Note: do not load these .csv files into collections or parse them at this point.
        If Not ConvertPrnFilesAndDBs.cmdConvertTelumFilesToCSV("MappingOptions") Then GoTo Exit_Sub

        'Load shapefiles if necessary, and get the join field.
        If SaveMappingOptionsDBs.DBsOutOfDate Then
            'Read in the zones shapefile & make a collection of zone numbers & ID's.
            If Not Shapefiles.LoadZonesShapefile() Then GoTo Exit_Sub

            'Load all the db tables into memory at once
            If Not LoadDBs.ReadDBs() Then GoTo Exit_Sub

            ' When this returns False, SelectZoneForm is shown without blocking, and
            ' UpdateMappingOptionDBs is not called from this handler. Execution falls straight
            ' through to the wait loop below.
            If AdjacencyCode.LoadZoneFieldName() Then
                'Continue with code below
                If Not ComputeDensities.UpdateMappingOptionDBs() Then GoTo Exit_Sub
            Else
                'Show the select zone field form.
                'This form is activated after this sub ends.
                SelectZoneForm.Show()
            End If


            'Wait here for the user
            fso = CreateObject("Scripting.FileSystemObject")
            shapefileJoinFieldPath = app_path & "\TELUM_SYS\shapefileJoinField.txt"

            'Reset global variable mUserDidNotSelectAFieldName to False
            'before searching for shapefile join field.
            mUserDidNotSelectAFieldName = False
            ' This loop is the only wait for SelectZoneForm. It ends only when
            ' shapefileJoinField.txt exists or mUserDidNotSelectAFieldName becomes True. DoEvents
            ' keeps messages pumping so the non-modal form can be used while this handler is still
            ' running.
            Do While Not fso.FileExists(shapefileJoinFieldPath)
                System.Windows.Forms.Application.DoEvents()

                If mUserDidNotSelectAFieldName Then
                    MsgBox("Error in Map It Click: User did not specify which field contains the zone numbers.")
                    GoTo Exit_Sub
                End If
            Loop

        End If

        'Start TELUM by loading the policy zones shapefile into a layer of ArcMap
        StartTelum("MappingOptions")
        ' Loading is only minimized here, not closed. AppRemovedResetUI closes it later.
        Loading.WindowState = FormWindowState.Minimized

        ' On success the buttons stay disabled and this form stays minimized. AppRemovedResetUI is
        ' what restores them when ArcMap goes away.
        Exit Sub

ErrorHandler:
        ' Error 514 skips the message but still runs the cleanup below.
        If Err.Number <> 514 Then 'the click event invoked unexpectedly when the button was disabled.
            errMsg = "Map It Click: Error " & Str(Err.Number) & " - " & Err.Description
            MsgBox(errMsg, vbOKOnly, "Error")
        End If

' Both the error handler and every GoTo Exit_Sub land here. Any new failure path must also come
' here, or the buttons stay disabled and the form stays minimized.
Exit_Sub:
        Me.WindowState = FormWindowState.Normal
        ' Adjacency is closed on every failure exit, whether or not it was opened during this
        ' click.
        Call Adjacency.Close()
        Call Loading.Close()

        btnMapIt.Enabled = True

        'Enable the other buttons
        btnExit.Enabled = True
        btnNext.Enabled = True
        btnBack.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' This undoes what btnMapIt_Click leaves in place after a successful start. It also re-enables
    ''' btnPrint, which the click handler never disables.
    ''' </summary>
    Private Sub AppRemovedResetUI(ByVal pApp As AppRef)
        'A listening application has been removed remotely so we need to clean up 
        Call Loading.Close()
        btnShutdown.Enabled = False
        btnMapIt.Enabled = True
        btnExit.Enabled = True
        btnPrint.Enabled = True
        btnNext.Enabled = True
        btnBack.Enabled = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Converts the files that sPart names into the tables of TELUM2011.gdb, then starts the map
    ''' application and offers Shutdown. SelectZoneForm and btnMapIt_Click both call it for one click,
    ''' so a session that is already running is kept. A failed conversion has already shown its
    ''' message, so it raises error 514.
    ''' </summary>
    Public Sub StartTelum(ByVal sPart As String)
        If Not m_application Is Nothing Then Exit Sub
        If Not ConvertPrnFilesAndDBs.cmdConvertTelumFilesToCSV(sPart) Then Err.Raise(514)
        m_application = New ESRI.ArcGIS.ArcMap.ApplicationClass
        m_appROTEvent = New AppROT
        AddHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        btnShutdown.Visible = True
        btnShutdown.Enabled = True
    End Sub

    ''' <summary>
    ''' Ends the map session; its AppRemoved event resets this screen through AppRemovedResetUI.
    ''' </summary>
    Private Sub btnShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_application.Shutdown()
        RemoveHandler m_appROTEvent.AppRemoved, AddressOf AppRemovedResetUI
        m_application = Nothing
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next screen is shown before this one closes.
        Call P7_8_1.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        ' The previous screen is shown before this one closes.
        Call P7_30_4.Show()
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The Print button is hidden so it does not appear in the printout. It is shown again
        ' whether or not the dialog was cancelled.
        btnPrint.Visible = False
        Dim pr As New PrintDialog()
        Dim result As DialogResult = pr.ShowDialog()
        If result = DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = pr.PrinterSettings.PrinterName
            ' Only the client area is printed, so the title bar and borders are left out.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' PrinterSettings margins are in hundredths of an inch, so 20 is 0.2 inch and 40 is 0.4
        ' inch.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Call P7_E.Show()
        ' These record where the exit screen returns to: this form for Back, P7_30_4 for Exit.
        f_back = "MAPIT_7_1"
        f_exit = "P7_30_4"
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        Call frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The relative file name is resolved against the current working directory, not the
        ' application folder.
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Only index 0 of mLandUseCategoryNames is set here. On any error it shows a message and
    ''' returns False, which stops btnMapIt_Click.
    ''' </summary>
    Private Function SetUpLandUseCategoryCodes() As Boolean
        Dim errMsg As String
        On Error GoTo ErrorHandler

        mLandUseCategoryNames(0) = "Usable"

        SetUpLandUseCategoryCodes = True
        Exit Function

ErrorHandler:
        errMsg = "Set Up Land Use Category Codes: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(errMsg, vbOKOnly, "Error")
        SetUpLandUseCategoryCodes = False

    End Function

    Private Sub btnMapIt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMapIt.MouseEnter
        btnMapIt.BackgroundImage = My.Resources.mapit_on
    End Sub
    Private Sub btnMapIt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMapIt.MouseLeave
        btnMapIt.BackgroundImage = My.Resources.mapit_off
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub



End Class
