' Displays the current forecast run's projections table in a grid of text boxes and links this
' screen into the chain of screens. On load the form takes its position and styling from shared
' globals and sets its button bar, then LoadForm opens the run's Projections_ table. LoadForm
' trims the table to two leading rows plus one row per forecast period, stores each period's year
' in array_Forecast_Years, and copies fields F1 to F11 of up to six period rows into the grid. The
' Next, Back and Exit handlers pick the following screen from the shared prior_screen, f_back and
' f_exit values and close this form, and its FormClosed handler disposes it.
Partial Public Class P7_8_4
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Dynaset over the current run's Projections_ table; it is opened in LoadForm and left on the
	''' last period row that was read.
	''' </summary>
	Dim projections As DAO.Recordset
	''' <summary>
	''' Number of forecast periods in the current run, taken from run_type_fy; it sets how many rows
	''' past the first two are kept, read and shown, and the grid has room for at most six.
	''' </summary>
	Dim time_pds As Short
	''' <summary>
	''' Reset to False each time LoadForm runs.
	''' </summary>
	Private skip_unload As Boolean
	Public WithEvents lblPolicy As System.Windows.Forms.Label
	''' <summary>
	''' Grid of 70 boxes: 0 to 7 hold employment category names, and 8 and 69 hold the total
	''' captions. For period row r (0 to 5), box 9+6*(k-3)+r holds field Fk for k from 3 to 11, and
	''' box 63+r holds F2.
	''' </summary>
	Public WithEvents txtReport As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	''' <summary>
	''' One box per forecast period, showing that period's year from field F1.
	''' </summary>
	Public WithEvents txtFcst As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	
	Private Sub LoadForm()

		skip_unload = False
		
		' The table name is built from the run type, so each run type reads its own Projections_
		' table; the same run type text labels the form.
		projections = bl_forecast_in.OpenRecordset("Projections_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
		lblPolicy.Text = run_type(iFcst_run)
		
		'populate report
		Dim i As Integer
		' Hide every box first; only the cells the current run fills are shown again below.
		For i = 0 To 69
			txtReport(i).Visible = False
		Next i
		
		For i = 1 To empl_cat_count
			' employment_category is indexed from 1 while the boxes start at 0, hence the i - 1.
			txtReport(i - 1).Text = employment_category(i)
			txtReport(i - 1).Visible = True
		Next i
		
		txtReport(8).Visible = True
		txtReport(8).Text = "Total Employment"
		txtReport(69).Visible = True
		txtReport(69).Text = "Total population"
		
		Dim i_record_count As Integer
		
		' A DAO dynaset's RecordCount is complete only after moving to the last record, hence
		' MoveFirst then MoveLast before reading it; on an empty table the count stays 0.
		If (projections.RecordCount > 0) Then
			projections.MoveFirst()
			projections.MoveLast(0)
			i_record_count = projections.RecordCount
		End If
		
		time_pds = run_type_fy(iFcst_run)
		
		' Delete trailing rows until the table holds just two leading rows plus time_pds period
		' rows. For example, with time_pds = 4 and 8 rows, the last 2 rows are deleted from the
		' table itself, leaving 6. The count is re-read the same way after each delete.
		While (i_record_count > (time_pds + 2))
			projections.MoveLast(0)
			projections.Delete()
			
			If (projections.RecordCount > 0) Then
				projections.MoveFirst()
				projections.MoveLast(0)
				i_record_count = projections.RecordCount
			End If
		End While
		
		' Skip the two leading rows so the cursor sits on the first period row.
		projections.MoveFirst()
		projections.Move(2)
		
		'get the forecast years
		For i = 1 To time_pds
			' F1 of each period row is the forecast year; it is stored for this run at indices 1
			' to time_pds and must convert to Short.
			array_Forecast_Years(iFcst_run, i) = CShort(projections.Fields("F1").Value)
			projections.MoveNext()
		Next i
		
		' Rewind to the first period row, because the year loop left the cursor past the last one.
		projections.MoveFirst()
		projections.Move(2)
		
		' Period 1 is always shown: its year goes to txtFcst(0), F2 to box 63, and F3 through F11
		' to boxes 9, 15, 21 and so on up to 57, six apart.
		txtFcst(0).Text = projections.Fields("F1").Value
		txtReport(63).Text = projections.Fields("F2").Value
		txtReport(9).Text = projections.Fields("F3").Value
		txtReport(15).Text = projections.Fields("F4").Value
		txtReport(21).Text = projections.Fields("F5").Value
		txtReport(27).Text = projections.Fields("F6").Value
		txtReport(33).Text = projections.Fields("F7").Value
		txtReport(39).Text = projections.Fields("F8").Value
		txtReport(45).Text = projections.Fields("F9").Value
		txtReport(51).Text = projections.Fields("F10").Value
		txtReport(57).Text = projections.Fields("F11").Value

		txtFcst(0).Visible = True
		txtReport(9).Visible = True
		txtReport(15).Visible = True
		txtReport(21).Visible = True
		txtReport(27).Visible = True
		txtReport(33).Visible = True
		txtReport(39).Visible = True
		txtReport(45).Visible = True
		txtReport(51).Visible = True
		txtReport(57).Visible = True
		txtReport(63).Visible = True
		
		txtFcst(0).Enabled = True
		txtReport(9).Enabled = True
		txtReport(15).Enabled = True
		txtReport(21).Enabled = True
		txtReport(27).Enabled = True
		txtReport(33).Enabled = True
		txtReport(39).Enabled = True
		txtReport(45).Enabled = True
		txtReport(51).Enabled = True
		txtReport(57).Enabled = True
		txtReport(63).Enabled = True
		
		' Each further period is filled only when time_pds reaches it, one nesting level per
		' period up to six. For example, time_pds = 3 fills rows 0 to 2, so boxes 9 to 11 get F3
		' and 63 to 65 get F2, while 12 to 14 and 66 to 68 stay hidden.
		If time_pds > 1 Then
			projections.MoveNext()
			txtFcst(1).Text = projections.Fields("F1").Value
			txtReport(64).Text = projections.Fields("F2").Value
			txtReport(10).Text = projections.Fields("F3").Value
			txtReport(16).Text = projections.Fields("F4").Value
			txtReport(22).Text = projections.Fields("F5").Value
			txtReport(28).Text = projections.Fields("F6").Value
			txtReport(34).Text = projections.Fields("F7").Value
			txtReport(40).Text = projections.Fields("F8").Value
			txtReport(46).Text = projections.Fields("F9").Value
			txtReport(52).Text = projections.Fields("F10").Value
			txtReport(58).Text = projections.Fields("F11").Value

			txtReport(10).Visible = True
			txtReport(16).Visible = True
			txtReport(22).Visible = True
			txtReport(28).Visible = True
			txtReport(34).Visible = True
			txtReport(40).Visible = True
			txtReport(46).Visible = True
			txtReport(52).Visible = True
			txtReport(58).Visible = True
			txtReport(64).Visible = True
			
			txtReport(10).Enabled = True
			txtReport(16).Enabled = True
			txtReport(22).Enabled = True
			txtReport(28).Enabled = True
			txtReport(34).Enabled = True
			txtReport(40).Enabled = True
			txtReport(46).Enabled = True
			txtReport(52).Enabled = True
			txtReport(58).Enabled = True
			txtReport(64).Enabled = True
			
			If time_pds > 2 Then
				projections.MoveNext()
				txtFcst(2).Text = projections.Fields("F1").Value
				txtReport(11).Text = projections.Fields("F3").Value
				txtReport(17).Text = projections.Fields("F4").Value
				txtReport(23).Text = projections.Fields("F5").Value
				txtReport(29).Text = projections.Fields("F6").Value
				txtReport(35).Text = projections.Fields("F7").Value
				txtReport(41).Text = projections.Fields("F8").Value
				txtReport(47).Text = projections.Fields("F9").Value
				txtReport(53).Text = projections.Fields("F10").Value
				txtReport(59).Text = projections.Fields("F11").Value
				txtReport(65).Text = projections.Fields("F2").Value

				txtReport(11).Visible = True
				txtReport(17).Visible = True
				txtReport(23).Visible = True
				txtReport(29).Visible = True
				txtReport(35).Visible = True
				txtReport(41).Visible = True
				txtReport(47).Visible = True
				txtReport(53).Visible = True
				txtReport(59).Visible = True
				txtReport(65).Visible = True
				
				txtReport(11).Enabled = True
				txtReport(17).Enabled = True
				txtReport(23).Enabled = True
				txtReport(29).Enabled = True
				txtReport(35).Enabled = True
				txtReport(41).Enabled = True
				txtReport(47).Enabled = True
				txtReport(53).Enabled = True
				txtReport(59).Enabled = True
				txtReport(65).Enabled = True
				
				If time_pds > 3 Then
					projections.MoveNext()
					txtFcst(3).Text = projections.Fields("F1").Value
					txtReport(12).Text = projections.Fields("F3").Value
					txtReport(18).Text = projections.Fields("F4").Value
					txtReport(24).Text = projections.Fields("F5").Value
					txtReport(30).Text = projections.Fields("F6").Value
					txtReport(36).Text = projections.Fields("F7").Value
					txtReport(42).Text = projections.Fields("F8").Value
					txtReport(48).Text = projections.Fields("F9").Value
					txtReport(54).Text = projections.Fields("F10").Value
					txtReport(60).Text = projections.Fields("F11").Value
					txtReport(66).Text = projections.Fields("F2").Value

					txtReport(12).Visible = True
					txtReport(18).Visible = True
					txtReport(24).Visible = True
					txtReport(30).Visible = True
					txtReport(36).Visible = True
					txtReport(42).Visible = True
					txtReport(48).Visible = True
					txtReport(54).Visible = True
					txtReport(60).Visible = True
					txtReport(66).Visible = True
					
					txtReport(12).Enabled = True
					txtReport(18).Enabled = True
					txtReport(24).Enabled = True
					txtReport(30).Enabled = True
					txtReport(36).Enabled = True
					txtReport(42).Enabled = True
					txtReport(48).Enabled = True
					txtReport(54).Enabled = True
					txtReport(60).Enabled = True
					txtReport(66).Enabled = True
					
					If time_pds > 4 Then
						projections.MoveNext()
						txtFcst(4).Text = projections.Fields("F1").Value
						txtReport(13).Text = projections.Fields("F3").Value
						txtReport(19).Text = projections.Fields("F4").Value
						txtReport(25).Text = projections.Fields("F5").Value
						txtReport(31).Text = projections.Fields("F6").Value
						txtReport(37).Text = projections.Fields("F7").Value
						txtReport(43).Text = projections.Fields("F8").Value
						txtReport(49).Text = projections.Fields("F9").Value
						txtReport(55).Text = projections.Fields("F10").Value
						txtReport(61).Text = projections.Fields("F11").Value
						txtReport(67).Text = projections.Fields("F2").Value

						txtReport(13).Visible = True
						txtReport(19).Visible = True
						txtReport(25).Visible = True
						txtReport(31).Visible = True
						txtReport(37).Visible = True
						txtReport(43).Visible = True
						txtReport(49).Visible = True
						txtReport(55).Visible = True
						txtReport(61).Visible = True
						txtReport(67).Visible = True
						
						txtReport(13).Enabled = True
						txtReport(19).Enabled = True
						txtReport(25).Enabled = True
						txtReport(31).Enabled = True
						txtReport(37).Enabled = True
						txtReport(43).Enabled = True
						txtReport(49).Enabled = True
						txtReport(55).Enabled = True
						txtReport(61).Enabled = True
						txtReport(67).Enabled = True
						
						If time_pds > 5 Then
							projections.MoveNext()
							txtFcst(5).Text = projections.Fields("F1").Value
							txtReport(14).Text = projections.Fields("F3").Value
							txtReport(20).Text = projections.Fields("F4").Value
							txtReport(26).Text = projections.Fields("F5").Value
							txtReport(32).Text = projections.Fields("F6").Value
							txtReport(38).Text = projections.Fields("F7").Value
							txtReport(44).Text = projections.Fields("F8").Value
							txtReport(50).Text = projections.Fields("F9").Value
							txtReport(56).Text = projections.Fields("F10").Value
							txtReport(62).Text = projections.Fields("F11").Value
							txtReport(68).Text = projections.Fields("F2").Value

							txtReport(14).Visible = True
							txtReport(20).Visible = True
							txtReport(26).Visible = True
							txtReport(32).Visible = True
							txtReport(38).Visible = True
							txtReport(44).Visible = True
							txtReport(50).Visible = True
							txtReport(56).Visible = True
							txtReport(62).Visible = True
							txtReport(68).Visible = True
							
							txtReport(14).Enabled = True
							txtReport(20).Enabled = True
							txtReport(26).Enabled = True
							txtReport(32).Enabled = True
							txtReport(38).Enabled = True
							txtReport(44).Enabled = True
							txtReport(50).Enabled = True
							txtReport(56).Enabled = True
							txtReport(62).Enabled = True
							txtReport(68).Enabled = True
						End If
					End If
				End If
			End If
		End If
		
		' Boxes 0 to 7 are made visible whatever empl_cat_count is.
		For i = 0 To 7
			txtReport(i).Visible = True
		Next i

		' A period's year box is enabled and shown only when a year was written to it, so an empty
		' F1 leaves that box as it was.
		For i = 0 To time_pds - 1
			If txtFcst(i).Text <> "" Then
				txtFcst(i).Enabled = True
				txtFcst(i).Visible = True
			End If
		Next i
		
	End Sub

	Private Sub P7_8_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Position, colours, images and project name all come from shared globals, so every screen
		' in the chain looks and sits alike.
		Me.Location = New Point(formLocationX, formLocationY)
		Me.BackColor = formBackColor
		Me.BackgroundImage = formBackground
		Me.BackgroundImageLayout = ImageLayout.Center
		Me.picTitle.Image = formTitle
		Me.lblProjectName.Text = region_name
		' Alpha 100 out of 255 makes the panel a translucent blue over the background image.
		Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
		' ButtonVisible runs before LoadForm, so the button bar is set before the table is read.
		Call ButtonVisible()
		Call LoadForm()
	End Sub

	Private Sub P7_8_4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Disposing the closed form means a later Show of this screen goes through Load, and so
		' through LoadForm, again.
		Me.Dispose()
	End Sub

	Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
		' CloseForm runs first; then prior_screen is set to this screen's name before P7_13 is
		' shown.
		Call CloseForm()
		prior_screen = "P7_8_4"
		P7_13.Show()
		Me.Close()
	End Sub

	Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
		' Back goes to P7_8_3 only when that is the recorded previous screen; any other value goes
		' to P7_26_1.
		If prior_screen = "P7_8_3" Then
			P7_8_3.Show()
		Else
			P7_26_1.Show()
		End If
		Me.Close()
	End Sub

	Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
		' Both f_back and f_exit are set to P7_26_1 before P7_E is shown.
		f_back = "P7_26_1"
		f_exit = "P7_26_1"
		P7_E.Show()
		Me.Close()
	End Sub

	Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
		frmAbout.ShowDialog()
	End Sub

	Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
		' Opens the compiled help file by relative name with the AssociateIndex navigator and no
		' keyword.
		Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
	End Sub

	Private Sub ButtonVisible()
		' Only Exit, Back and Next are offered on this screen; Print, ReturnMain and OK are
		' hidden.
		btnExit.Visible = True
		btnPrint.Visible = False
		btnReturnMain.Visible = False
		btnBack.Visible = True
		btnNext.Visible = True
		btnOK.Visible = False
	End Sub
End Class
