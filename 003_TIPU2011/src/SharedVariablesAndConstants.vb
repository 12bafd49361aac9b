' Holds program-wide public state: ArcGIS document and application references, a settings
' hashtable, zone and category counts, the category code arrays, and one error number constant.
Option Strict On
Option Explicit On

Module SharedVariablesAndConstants
    Public m_pDoc As ESRI.ArcGIS.Framework.IDocument
    Public m_application As ESRI.ArcGIS.Framework.IApplication
    Public hSettingsFile As New Hashtable
    Public mZoneCount As Integer
    Public mEmpCategoryCount As Integer
    Public mHHCategoryCount As Integer
    Public mEmploymentCategoryCodes() As String
    Public mHouseholdCategoryCodes() As String
    Public Const ignoreErrorNumber As Integer = 514
End Module
