' Designer half of a Windows Forms dialog holding one label and three public Boolean flags;
' construction runs InitializeComponent, and disposal releases the component container before the
' base form.
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.Geoprocessor
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports ESRI.ArcGIS.ArcMap
Imports ESRI.ArcGIS.ArcCatalog
Imports ESRI.ArcGIS.ConversionTools
Imports ESRI.ArcGIS.Version
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.PowerPacks
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class P4_30_1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields start as False and nothing here sets them, so their meaning comes from whatever
    ''' code reads or writes them.
    ''' </summary>
    Public low_flag As Boolean
    Public no_flag As Boolean
    Public high_flag As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The Nothing check covers a container that was never created; when disposing is
            ' False, only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
