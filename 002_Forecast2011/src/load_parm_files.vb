' Reads model parameters from the parmfiles.mdb Access database under app_path\TELUM_SYS and turns
' them into fixed-width text. Both functions follow the same sequence: open the database into the
' shared parmfiles variable, open eight table recordsets into shared variables, choose one table
' by num (1 to 8), read the needed fields from its first record formatted to four decimals, then
' close the database. load_parmse joins five se values into one string. load_parmsh returns one of
' three kinds of sh line chosen by line_type, and for household lines it also writes straight to a
' file that is already open. If the chosen table is empty, a message box is shown and the function
' returns Nothing instead of a string.
Option Strict Off
Option Explicit On

Imports DAO
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module load_parm_files
	''' <summary>
	''' Builds one line of five se parameters for table number num. The database is opened and
	''' closed inside each call, so calls do not depend on one another. num is passed ByRef but
	''' never changed here.
	''' </summary>
	Public Function load_parmse(ByRef num As Short) As String
        Dim Alpha, Beta, Emp, Land, Lambda As String
		
		'  This function will load the se parameters from the parmfiles database
        parmfiles = DBDE.OpenDatabase(app_path & "\TELUM_SYS\parmfiles.mdb")

		
		'  Load parmse1 variables
		parmse1 = parmfiles.OpenRecordset("parmse1", RecordsetTypeEnum.dbOpenDynaset)
		' All eight recordsets are opened on every call, whatever num is, and are stored in shared
		' variables rather than locals. Only the one that matches num is read below.
		parmse2 = parmfiles.OpenRecordset("parmse2", RecordsetTypeEnum.dbOpenDynaset)
		parmse3 = parmfiles.OpenRecordset("parmse3", RecordsetTypeEnum.dbOpenDynaset)
		parmse4 = parmfiles.OpenRecordset("parmse4", RecordsetTypeEnum.dbOpenDynaset)
		parmse5 = parmfiles.OpenRecordset("parmse5", RecordsetTypeEnum.dbOpenDynaset)
		parmse6 = parmfiles.OpenRecordset("parmse6", RecordsetTypeEnum.dbOpenDynaset)
		parmse7 = parmfiles.OpenRecordset("parmse7", RecordsetTypeEnum.dbOpenDynaset)
		parmse8 = parmfiles.OpenRecordset("parmse8", RecordsetTypeEnum.dbOpenDynaset)
		
		' Each branch reads the same five fields from a different table. If num is outside 1 to 8,
		' no branch runs: no field is read, and Alpha, Beta, Emp, Land and Lambda stay unassigned
		' when the result is built.
		If num = 1 Then
			If parmse1.RecordCount > 0 Then
				parmse1.MoveFirst()
				
				' Only the first record is used; any later rows are ignored. The "0.0000" format
				' always gives four decimals, so 1.23456 becomes "1.2346" and 2 becomes "2.0000".
				Alpha = VB6.Format(parmse1.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse1.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse1.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse1.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse1.Fields("Lambda").Value, "0.0000")
			Else
				' An empty table skips the close and the result assembly and goes straight to the
				' shared error exit, so nothing is assigned to the return value.
				GoTo Error_Handler
			End If
		ElseIf num = 2 Then 
			If parmse2.RecordCount > 0 Then
				parmse2.MoveFirst()
				
				Alpha = VB6.Format(parmse2.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse2.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse2.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse2.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse2.Fields("Lambda").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 3 Then 
			If parmse3.RecordCount > 0 Then
				parmse3.MoveFirst()
				
				Alpha = VB6.Format(parmse3.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse3.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse3.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse3.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse3.Fields("Lambda").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 4 Then 
			If parmse4.RecordCount > 0 Then
				parmse4.MoveFirst()
				
				Alpha = VB6.Format(parmse4.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse4.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse4.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse4.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse4.Fields("Lambda").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 5 Then 
			If parmse5.RecordCount > 0 Then
				parmse5.MoveFirst()
				
				Alpha = VB6.Format(parmse5.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse5.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse5.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse5.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse5.Fields("Lambda").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 6 Then 
			If parmse6.RecordCount > 0 Then
				parmse6.MoveFirst()
				
				Alpha = VB6.Format(parmse6.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse6.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse6.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse6.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse6.Fields("Lambda").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 7 Then 
			If parmse7.RecordCount > 0 Then
				parmse7.MoveFirst()
				
				Alpha = VB6.Format(parmse7.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse7.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse7.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse7.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse7.Fields("Lambda").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 8 Then 
			If parmse8.RecordCount > 0 Then
				parmse8.MoveFirst()
				
				Alpha = VB6.Format(parmse8.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmse8.Fields("Beta").Value, "0.0000")
				Emp = VB6.Format(parmse8.Fields("Emp").Value, "0.0000")
				Land = VB6.Format(parmse8.Fields("Land").Value, "0.0000")
				Lambda = VB6.Format(parmse8.Fields("Lambda").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		End If
		
		' The database is closed before the return value is built. The formatted values are
		' already held in local strings, so no open recordset is needed after this point.
		parmfiles.Close()
		
		' Each value is passed to PadRightString with width 8, in the fixed order Alpha, Beta,
		' Emp, Land, Lambda. Callers that split this line depend on that order and width.
		load_parmse = PadRightString(Alpha, 8) & PadRightString(Beta, 8) & PadRightString(Emp, 8) & PadRightString(Land, 8) & PadRightString(Lambda, 8)
		
		' Without this exit, a successful call would run into Error_Handler, show the error
		' message and close the database a second time.
		Exit Function
' This label is reached only through the GoTo statements for an empty table. There is no On Error
' statement, so exceptions from the DAO calls are not caught here and pass to the caller.
Error_Handler: 
		MsgBox("Database error. Please exit TELUM.", MsgBoxStyle.OkOnly, "TELUM")
		parmfiles.Close()
		
    End Function
    ''' <summary>
    ''' Builds one kind of sh parameter output for table num, selected by line_type: 1 for the
    ''' coefficient line, 2 for household category lines, 3 for the lag value. filenum must already
    ''' be open for output, because line_type 2 writes to it with PrintLine. None of the ByRef
    ''' arguments is changed.
    ''' </summary>
    Function load_parmsh(ByRef num As Short, ByRef line_type As Short, ByRef filenum As Short) As String
        Dim Alpha, Beta, Beta_s, Beta_d, Beta_a, laghh, hh1, hh2, hh3, hh4, hh5, hh6, hh7, hh8 As String
		Dim HHLine1, HHLine2 As String
        Dim i As Integer

		'  This function will load the sh parameters for each TAZ type
        parmfiles = DBDE.OpenDatabase(app_path & "\TELUM_SYS\parmfiles.mdb")
        ' As in load_parmse, all eight sh recordsets are opened into shared variables, and only
        ' the one chosen by num is read.
        parmsh1 = parmfiles.OpenRecordset("parmsh1", RecordsetTypeEnum.dbOpenDynaset)
        parmsh2 = parmfiles.OpenRecordset("parmsh2", RecordsetTypeEnum.dbOpenDynaset)
        parmsh3 = parmfiles.OpenRecordset("parmsh3", RecordsetTypeEnum.dbOpenDynaset)
        parmsh4 = parmfiles.OpenRecordset("parmsh4", RecordsetTypeEnum.dbOpenDynaset)
        parmsh5 = parmfiles.OpenRecordset("parmsh5", RecordsetTypeEnum.dbOpenDynaset)
        parmsh6 = parmfiles.OpenRecordset("parmsh6", RecordsetTypeEnum.dbOpenDynaset)
        parmsh7 = parmfiles.OpenRecordset("parmsh7", RecordsetTypeEnum.dbOpenDynaset)
        parmsh8 = parmfiles.OpenRecordset("parmsh8", RecordsetTypeEnum.dbOpenDynaset)

		
		' Every branch reads all fourteen fields, whichever line_type is requested later. If num
		' is outside 1 to 8, all the local strings stay unassigned.
		If num = 1 Then
			If parmsh1.RecordCount > 0 Then
				parmsh1.MoveFirst()
				
				Alpha = VB6.Format(parmsh1.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh1.Fields("Beta").Value, "0.0000")
				' The variable names do not match the field names. VacDev goes into Beta_d, PerDev
				' into Beta_s and ResLand into Beta_a, and line_type 1 outputs them in that order:
				' Beta_d, then Beta_s, then Beta_a.
				Beta_d = VB6.Format(parmsh1.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh1.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh1.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh1.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh1.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh1.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh1.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh1.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh1.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh1.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh1.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh1.Fields("HH8").Value, "0.0000")
			Else
				' An empty table for the chosen num goes straight to the message and close, and
				' the function returns Nothing.
				GoTo Error_Handler
			End If
		ElseIf num = 2 Then 
			If parmsh2.RecordCount > 0 Then
				parmsh2.MoveFirst()
				
				Alpha = VB6.Format(parmsh2.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh2.Fields("Beta").Value, "0.0000")
				Beta_d = VB6.Format(parmsh2.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh2.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh2.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh2.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh2.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh2.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh2.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh2.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh2.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh2.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh2.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh2.Fields("HH8").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 3 Then 
			If parmsh3.RecordCount > 0 Then
				parmsh3.MoveFirst()
				
				Alpha = VB6.Format(parmsh3.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh3.Fields("Beta").Value, "0.0000")
				Beta_d = VB6.Format(parmsh3.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh3.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh3.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh3.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh3.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh3.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh3.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh3.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh3.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh3.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh3.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh3.Fields("HH8").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 4 Then 
			If parmsh4.RecordCount > 0 Then
				parmsh4.MoveFirst()
				
				Alpha = VB6.Format(parmsh4.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh4.Fields("Beta").Value, "0.0000")
				Beta_d = VB6.Format(parmsh4.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh4.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh4.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh4.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh4.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh4.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh4.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh4.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh4.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh4.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh4.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh4.Fields("HH8").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 5 Then 
			If parmsh5.RecordCount > 0 Then
				parmsh5.MoveFirst()
				
				Alpha = VB6.Format(parmsh5.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh5.Fields("Beta").Value, "0.0000")
				Beta_d = VB6.Format(parmsh5.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh5.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh5.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh5.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh5.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh5.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh5.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh5.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh5.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh5.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh5.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh5.Fields("HH8").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 6 Then 
			If parmsh6.RecordCount > 0 Then
				parmsh6.MoveFirst()
				
				Alpha = VB6.Format(parmsh6.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh6.Fields("Beta").Value, "0.0000")
				Beta_d = VB6.Format(parmsh6.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh6.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh6.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh6.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh6.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh6.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh6.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh6.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh6.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh6.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh6.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh6.Fields("HH8").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 7 Then 
			If parmsh7.RecordCount > 0 Then
				parmsh7.MoveFirst()
				
				Alpha = VB6.Format(parmsh7.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh7.Fields("Beta").Value, "0.0000")
				Beta_d = VB6.Format(parmsh7.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh7.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh7.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh7.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh7.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh7.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh7.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh7.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh7.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh7.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh7.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh7.Fields("HH8").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
		ElseIf num = 8 Then 
			If parmsh8.RecordCount > 0 Then
				parmsh8.MoveFirst()
				
				Alpha = VB6.Format(parmsh8.Fields("Alpha").Value, "0.0000")
				Beta = VB6.Format(parmsh8.Fields("Beta").Value, "0.0000")
				Beta_d = VB6.Format(parmsh8.Fields("VacDev").Value, "0.0000")
				Beta_s = VB6.Format(parmsh8.Fields("PerDev").Value, "0.0000")
				Beta_a = VB6.Format(parmsh8.Fields("ResLand").Value, "0.0000")
				laghh = VB6.Format(parmsh8.Fields("LagHH").Value, "0.0000")
				hh1 = VB6.Format(parmsh8.Fields("HH1").Value, "0.0000")
				hh2 = VB6.Format(parmsh8.Fields("HH2").Value, "0.0000")
				hh3 = VB6.Format(parmsh8.Fields("HH3").Value, "0.0000")
				hh4 = VB6.Format(parmsh8.Fields("HH4").Value, "0.0000")
				hh5 = VB6.Format(parmsh8.Fields("HH5").Value, "0.0000")
				hh6 = VB6.Format(parmsh8.Fields("HH6").Value, "0.0000")
				hh7 = VB6.Format(parmsh8.Fields("HH7").Value, "0.0000")
				hh8 = VB6.Format(parmsh8.Fields("HH8").Value, "0.0000")
			Else
				GoTo Error_Handler
			End If
			
		End If
		
		' The first column is width 15 and every later column is width 10. The same layout is used
		' for the household lines below.
		If line_type = 1 Then
			load_parmsh = PadRightString(Alpha, 15) & PadRightString(Beta, 10) & PadRightString(Beta_d, 10) & PadRightString(Beta_s, 10) & PadRightString(Beta_a, 10)
		ElseIf line_type = 2 Then 
			' hh_cat_count is shared state that sets how many household values are output. Five or
			' fewer fit on one line; six or more are split across two lines.
			If hh_cat_count < 6 Then
				
				' For example, with hh_cat_count = 3, HHLine1 is hh1 at width 15, then hh2 and hh3
				' at width 10 each. If hh_cat_count is zero or negative, the loop body never runs
				' and HHLine1 stays unassigned.
				For i = 1 To hh_cat_count
					If i = 1 Then
						HHLine1 = HHLine1 + PadRightString(hh1, 15)
					ElseIf i = 2 Then 
						HHLine1 = HHLine1 + PadRightString(hh2, 10)
					ElseIf i = 3 Then 
						HHLine1 = HHLine1 + PadRightString(hh3, 10)
					ElseIf i = 4 Then 
						HHLine1 = HHLine1 + PadRightString(hh4, 10)
					ElseIf i = 5 Then 
						HHLine1 = HHLine1 + PadRightString(hh5, 10)
					End If
				Next i
				' The line is written directly to file filenum, and the same text is also returned
				' below.
				PrintLine(filenum, HHLine1)
				
			ElseIf hh_cat_count >= 6 Then 
				
				' For example, with hh_cat_count = 7, hh1 to hh5 go on the first line and hh6 and
				' hh7 on the second. Values of i above 8 match no branch, so any count above 8
				' behaves like 8.
				For i = 1 To hh_cat_count
					If i = 1 Then
						HHLine1 = HHLine1 + PadRightString(hh1, 15)
					ElseIf i = 2 Then 
						HHLine1 = HHLine1 + PadRightString(hh2, 10)
					ElseIf i = 3 Then 
						HHLine1 = HHLine1 + PadRightString(hh3, 10)
					ElseIf i = 4 Then 
						HHLine1 = HHLine1 + PadRightString(hh4, 10)
					ElseIf i = 5 Then 
						HHLine1 = HHLine1 + PadRightString(hh5, 10)
					ElseIf i = 6 Then 
						' The second line starts again with the width-15 first column, so its
						' columns line up with the first line.
						HHLine2 = HHLine2 + PadRightString(hh6, 15)
					ElseIf i = 7 Then 
						HHLine2 = HHLine2 + PadRightString(hh7, 10)
					ElseIf i = 8 Then 
						HHLine2 = HHLine2 + PadRightString(hh8, 10)
					End If
				Next i
				' Both lines are written here in order. Only HHLine1 is returned, so the second
				' line appears only in the file.
				PrintLine(filenum, HHLine1)
				PrintLine(filenum, HHLine2)
				
			End If
			
			' For line_type 2, the returned string is HHLine1, the same text that was just printed
			' to filenum.
			load_parmsh = HHLine1
			
		ElseIf line_type = 3 Then 
			
			' The lag value is returned alone at width 15. Any line_type other than 1, 2 or 3
			' matches no branch and leaves the return value as Nothing.
			load_parmsh = PadRightString(laghh, 15)
			
		End If
		
		' The database is closed on every successful path, including an unmatched line_type.
		parmfiles.Close()
		
		Exit Function

' This exit is reached only by the GoTo statements for an empty table. It tells the user to exit
' TELUM, closes the database and returns Nothing.
Error_Handler: 
		MsgBox("Database error. Please exit TELUM.", MsgBoxStyle.OkOnly, "TELUM")
        parmfiles.Close()

    End Function
End Module
