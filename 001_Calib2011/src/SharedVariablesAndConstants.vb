Imports ESRI.ArcGIS.ArcMapUI

Friend Module SharedVariablesAndConstants
    'these revisions are related to reported issues
    'The item needing to be changed is:
    'allocation of base year employment and households to zones

    'Menu and Solve changes
    Public m_pDoc As ESRI.ArcGIS.Framework.IDocument
    Public m_application As ESRI.ArcGIS.Framework.IApplication

    '2008 parameters and constants
    Public Const ignoreErrorNumber As Integer = 514
    ''' <summary>
    ''' Untyped Hashtable, so values must be cast by the reader.
    ''' </summary>
    Public hSettingsFile As New Hashtable

    '2011 parameters
    'Integer
    Public mZoneCount As Integer
    ''' <summary>
    ''' The counts stay 0 and the code arrays stay Nothing until assigned, so check them before
    ''' indexing.
    ''' </summary>
    Public mEmpCategoryCount As Integer
    Public mHHCategoryCount As Integer

    'String
    Public mEmploymentCategoryCodes() As String
    Public mHouseholdCategoryCodes() As String

End Module
