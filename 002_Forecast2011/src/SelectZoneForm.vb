' Dialog that lists the fields of the map layer named zone, lets the user pick the one holding
' zone names, and writes that choice to TELUM_SYS\shapefileJoinField.txt. Load fills the list and
' preselects the last field; the OK click saves the choice, closes the form, runs
' UpdateMappingOptionDBs and then MAPIT_7_1.StartTelum. FormClosed sets
' mUserDidNotSelectAFieldName when mZoneFieldInShapefile is still empty, so that module-level
' field carries the result to the rest of the program.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.DataSourcesGDB
Imports System.Math
Imports ESRI.ArcGIS.ArcMap
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.DataSourcesFile
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.Carto


Friend Class SelectZoneForm
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdOkayButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOkayButton.Click

        On Error GoTo ErrorHandler

        ' Minimizing, the wait cursor and the disabled button last while the work runs; the
        ' empty-choice branch below restores all three.
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        cmdOkayButton.Enabled = False

        mZoneFieldInShapefile = Compatibility.VB6.GetItemString(FieldName, FieldName.SelectedIndex)

        If mZoneFieldInShapefile = "" Then
            MsgBox("cmdOkayButton_Click: You must specify the shapefile field that contains zone names.")
            cmdOkayButton.Enabled = True
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.Show()
            Exit Sub
        Else
            Dim fso As Scripting.FileSystemObject
            Dim myTextFile As Scripting.TextStream
            Dim strJoinFieldFileName As String
                                    
            fso = CreateObject("Scripting.FileSystemObject")
            strJoinFieldFileName = app_path & "\TELUM_SYS\shapefileJoinField.txt"
            ' ForWriting with create set to True makes the file if needed and overwrites any
            ' earlier content, leaving only the latest field name.
            myTextFile = fso.OpenTextFile(strJoinFieldFileName, Scripting.IOMode.ForWriting, True)

            myTextFile.WriteLine(mZoneFieldInShapefile)
            myTextFile.Close()
        End If

        ' Runs only after a field name was saved; an empty choice returns above and leaves the
        ' form open.
        Me.Close()
        'Update weigthed density DBs
        If UpdateMappingOptionDBs() = False Then Exit Sub

        MAPIT_7_1.StartTelum("MappingOptions")

        cmdOkayButton.Enabled = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub

ErrorHandler:
        Dim strMessage As String

        strMessage = "Select Zone: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")
	End Sub
	
	
	Private Sub SelectZoneForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strMessage As String
        Dim pTable As ITable
        Dim pLayer As IFeatureLayer

        Dim pFields As IFields
        Dim pField As IField
        Dim pRowbuffer As IRowBuffer

        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        On Error GoTo ErrorHandler

        cmdOkayButton.Enabled = True
        
        If Adjacency.MapControl1.ActiveView.FocusMap.LayerCount = 0 Then
            MsgBox("Must have at least one layer")
            Exit Sub
        End If

        Dim i As Int16
        ' Stops at the first layer named zone in any case; with no match pLayer stays at the last
        ' layer, which the check below catches.
        For i = 0 To Adjacency.MapControl1.ActiveView.FocusMap.LayerCount - 1
            pLayer = Adjacency.MapControl1.ActiveView.FocusMap.Layer(i)
            If LCase(pLayer.Name) = "zone" Then
                Exit For
            End If
        Next i

        'Exit if Zone shapefile not visible in ArcMap
        If LCase(pLayer.Name) <> "zone" Then
            MsgBox("Error in UserForm_Activate: Zone shapefile not found.")
            Exit Sub
        End If

        ' Viewing the layer as an ITable and making a row buffer gives its field collection
        ' without reading any rows.
        pTable = pLayer
        pRowbuffer = pTable.CreateRowBuffer
        pFields = pRowbuffer.Fields

        FieldName.Items.Clear()

        For i = 0 To pFields.FieldCount - 1
            pField = pFields.Field(i)

            If pField.Name <> "TelumCalc" Then
                FieldName.Items.Add(pField.Name)
            End If

        Next

        ' Preselects the last listed field; with no fields the index is -1 and nothing is
        ' selected.
        FieldName.SelectedIndex = FieldName.Items.Count - 1

        Compatibility.VB6.SetDefault(cmdOkayButton, True)

        Exit Sub

ErrorHandler:
        strMessage = "Select Zone Load: Error " & Str(Err.Number) & " - " & Err.Description
        MsgBox(strMessage, MsgBoxStyle.OKOnly, "Error")

	End Sub
	
	
	Private Sub SelectZoneForm_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
	
	    ' A successful OK sets mZoneFieldInShapefile before calling Me.Close, so only closing
	    ' without a saved choice sets the flag.
	    If mZoneFieldInShapefile = "" Then mUserDidNotSelectAFieldName = True
	End Sub
End Class
