' Holds shared default Excel Global, Access Application and DAO DBEngine instances, created when
' the module is first accessed.
Imports Microsoft.Office.Interop

Friend Module UpgradeSupport

	Friend ExcelGlobal_definst As Microsoft.Office.Interop.Excel.Global = New Microsoft.Office.Interop.Excel.GlobalClass()
	Friend AccessApplication_definst As Microsoft.Office.Interop.Access.Application = New Microsoft.Office.Interop.Access.ApplicationClass()
	Friend DAODBEngine_definst As DAO.DBEngine = New DAO.DBEngineClass()

End Module
