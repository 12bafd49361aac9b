' Shows a calibration failure message and lets the user pick what happens next. On load, the form
' takes its position and look from shared values, shows only the Exit and Next buttons, and puts
' the first line of ERR_CALIB.txt on screen. When Next is clicked with the first option checked,
' P6_6 opens. With the second option checked, a progress marker is written, the data-prep workbook
' is opened in Excel and the application exits. Exit records this form in f_back and f_exit before
' opening P6_E.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class P6_18A
	Inherits System.Windows.Forms.Form
	
	
	Private Sub P6_18A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
        Me.Location = New Point(formLocationX, formLocationY)
		Me.BackColor = formBackColor
		
		Me.BackgroundImage = formBackground
		Me.BackgroundImageLayout = ImageLayout.Center
		
        Me.picTitle.Image = formTitle
		
		Me.lblProjectName.Text = region_name
		
		' An alpha of 100 out of 255 makes the panel partly see-through, so the centred background
		' image still shows through it.
		Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
		
		Call ButtonVisible()
		
		' Filling starts at index 1, so only indexes 1 to 10 are used and the error file may hold
		' at most ten lines.
		Dim PERR(10) As String
		
		'default ...
		_optResults_0.Checked = True
		_optResults_1.Checked = False
		
		'Get the failer message
		Dim fnum As Integer
		Dim fdummy As Integer
        fnum = FreeFile()
        FileOpen(fnum, app_path & "\TELUM_SYS\ERR_CALIB.txt", OpenMode.Input)
		fdummy = 1
		' Each line of the file goes into the next slot of PERR, starting at 1; an empty file
		' leaves every slot Nothing.
		Do While Not EOF(fnum)
			PERR(fdummy) = LineInput(fnum)
			fdummy = fdummy + 1
		Loop 
        FileClose(fnum)
		' Only the first line is shown; if the file was empty, PERR(1) is Nothing and the label is
		' left blank.
		lblError.Text = PERR(1)
		
		
	End Sub
	
	Private Sub P6_18A_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		Me.Close()
	End Sub
	
	Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
		' If neither option is checked, both branches are skipped and the form just closes.
		If _optResults_0.Checked = True Then
			P6_6.Show()
		ElseIf _optResults_1.Checked = True Then
			
			Dim fnum_o As Integer
            fnum_o = FreeFile()
            ' OpenMode.Output truncates progress2.txt, so the file then holds only the single
            ' marker line p4_28.
            FileOpen(fnum_o, app_path & "\TELUM_SYS\progress2.txt", OpenMode.Output)
			PrintLine(fnum_o, "p4_28")
			FileClose(fnum_o)
			Dim xlApp As Object
			Try
				' Option Strict Off permits this late-bound automation object, so the members
				' below are resolved at run time.
				xlApp = CreateObject("excel.application")
				xlApp.Visible = True
				xlApp.Workbooks.Open(app_path & "\TELUM_SYS\1230-2_DATAPREP_v.2.xls")
			Catch ex As Exception
				' If Excel started but opening the workbook failed, Excel is quit and the
				' reference cleared, so the check below shows the message.
				If xlApp IsNot Nothing Then xlApp.Quit()
				xlApp = Nothing
			End Try
			If xlApp Is Nothing Then
				MsgBox("Dataprep.xls is not available at this time.", MsgBoxStyle.OkOnly, "TELUM")
				' Exit Sub returns before Me.Close, so this form stays open after the message.
				Exit Sub
			End If
			' The program ends but Excel stays open with the workbook, because Quit is called only
			' on failure.
			Application.Exit()
		End If
		Me.Close()
	End Sub
	
	Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
		Me.Close()
	End Sub
	
	Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
		Me.Close()
	End Sub
	
	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		
		' The Print button is hidden while the form is printed and shown again afterwards, whether
		' or not the dialog was confirmed.
		btnPrint.Visible = False
		Dim printerDialog1 As New PrintDialog()
		Dim dialogresult As DialogResult
		dialogresult = printerDialog1.ShowDialog()
		If dialogresult = DialogResult.OK Then
			PrintForm.PrinterSettings.PrinterName = printerDialog1.PrinterSettings.PrinterName
			PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
		End If
		btnPrint.Visible = True
	End Sub

	Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
		' Margins are in hundredths of an inch: left 20, right 0, top 40, bottom 0. The page is
		' set to landscape to fit the full window.
		e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
		e.PageSettings.Landscape = True
	End Sub
	
	Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
		' Both globals name this form, so P6_E can tell which form sent the user there.
		f_back = "P6_18a"
		f_exit = "P6_18a"
		P6_E.Show()
		Me.Close()
	End Sub

	Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
		frmAbout.ShowDialog()
	End Sub

	Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
		Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
	End Sub
	Private Sub optResults_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optResults.CheckedChanged
	End Sub
	
	
	''' <summary>
	''' Only Exit and Next are shown, because on this form the user can only go forward or leave.
	''' </summary>
	Private Sub ButtonVisible()
		Me.btnExit.Visible = True
		Me.btnPrint.Visible = False
		Me.btnReturnMain.Visible = False
		Me.btnBack.Visible = False
		Me.btnNext.Visible = True
		Me.btnOK.Visible = False
  End Sub
    ''' <summary>
    ''' Each button swaps between its "on" image when the pointer enters and its "off" image when it
    ''' leaves.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
