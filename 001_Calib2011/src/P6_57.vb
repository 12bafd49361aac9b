Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class P6_57
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Object declarations to access MDB file
    'File name is: TELUM_SYS\parmfiles.mdb
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Dim strConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= " & _
                                         (app_path & "\TELUM_SYS\parmfiles.mdb;")
    'Create ADO.NET objects.
    Private objConnection As OleDb.OleDbConnection
    ''' <summary>
    ''' The Jet 4.0 OLE DB provider named in the connection string exists only for 32-bit processes.
    ''' Opening the parameter database through these objects fails if the application runs as a
    ''' 64-bit process.
    ''' </summary>
    Private objCommand As OleDbCommand
    ''' <summary>
    ''' These objects are declared without being created, so each stays Nothing until it is
    ''' assigned. Code that uses one must not run before that assignment.
    ''' </summary>
    Private objDataAdapter As OleDbDataAdapter
    Private objDataSet As DataSet

    ''' <summary>
    ''' Field initializers, strConnectionString among them, run before this constructor body.
    ''' app_path must therefore already hold the application folder when the form is created. The
    ''' database path is then fixed for the life of this instance, and later changes to app_path do
    ''' not reach it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing when the designer added no component that needs a
            ' container. It is only touched when disposing is True, because on the finalizer path
            ' other managed objects may already be finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally makes the base Dispose run even when disposing the component container
            ' throws. Without it the form's window handle and child controls would not be released
            ' on that path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
