''' <summary>
''' Shows a calibration result screen that sorts up to eight employment categories into two lists,
''' depending on whether each category's bw_likelihood value is at least 0.7. The Load handler takes
''' the shared form settings for position, colours, images and region name, then calls ButtonVisible
''' and LoadForm. LoadForm reads one shared recordset per category and fills the two labels. The
''' other handlers move between screens by showing another form and closing this one, and they also
''' handle printing, help and hover images.
''' </summary>
Public Class P6_43
    Private Sub P6_43_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours, background, title image and region name come from shared settings, so
        ' each screen in the sequence looks the same and opens in the same place.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
        ' The labels are filled on every load, because FormClosed disposes the form and the next
        ' Show starts from a fresh instance.
        LoadForm()
    End Sub
    Private Sub P6_43_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing here means the default form instance is rebuilt the next time it is
        ' referenced, so the results are not left over from an earlier visit.
        Me.Dispose()
    End Sub
#Region "Menu Buttons"
    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        P6_40.Show()
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_58.Show()
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' The shared view flag decides which screen Back returns to, so this form can be reached
        ' from two different routes.
        If option_calib_view_flag = True Then
            P6_1_1.Show()
        Else
            P6_20.Show()
        End If
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print button is hidden while the form image is captured so that it does not appear
        ' on the printout, and it is shown again afterwards even if the dialog is cancelled.
        btnPrint.Visible = False
        Dim PrintDialog1 As New PrintDialog
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = DialogResult.OK) Then
            ' Only the printer name is taken from the dialog; margins and orientation stay as set
            ' in PrintForm_QueryPageSettings.
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            PrintForm.Print(Me, CType(0, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption))
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' This runs for each printed page and fixes a landscape layout with a 20 left margin and a
        ' 40 right margin, in hundredths of an inch. The top and bottom margins are zero.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' These shared values are set before P6_E is shown, so they are already in place when that
        ' form loads.
        f_back = "P6_43"
        f_exit = "P6_20"
        P6_E.Show()
        Me.Close()
    End Sub
#End Region
    Private Sub lblAbout_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' The about box is modal, so this form stays inactive until the box is closed.
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the compiled help file at its keyword index, positioned on the given keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
#Region "Functions"
    ''' <summary>
    ''' In this step of the sequence, Return-to-main and OK are hidden and Back, Next, Print and
    ''' Exit are shown. The report button is left as the designer set it.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' For each category from 1 to empl_cat_count, this reads bw_likelihood from the record with ID
    ''' 1 in that category's recordset. The category name goes into equals when the value is at
    ''' least 0.7 and into notequals when it is below. Each name is prefixed by five spaces, so
    ''' passing categories A and C give the string "     A     C".
    ''' </summary>
    Private Sub LoadForm()
        Dim i As Integer
        Dim k As Single
        Dim obs_count As Short
        Dim equals, notequals As String
        equals = ""
        notequals = ""
        ' Only categories 1 to 8 have recordsets. A higher index falls to Case Else and is left
        ' out of both lists. If empl_cat_count is zero or less, the loop does not run and both
        ' labels show "---".
        For i = 1 To empl_cat_count
            Select Case i
                Case 1
                    ' Moving to the last record before reading RecordCount makes the count cover
                    ' the whole recordset and not only the records visited so far. This step is
                    ' skipped when the recordset is empty.
                    If estatsumm1.RecordCount > 0 Then
                        estatsumm1.MoveFirst()
                        estatsumm1.MoveLast()
                        obs_count = CShort(estatsumm1.RecordCount)
                    End If
                    ' The likelihood is always read from the row with ID 1, whatever the record
                    ' count is.
                    estatsumm1.FindFirst("ID = 1")
                    k = estatsumm1.Fields("bw_likelihood").Value
                    ' Worked cases: 0.7 goes to equals, because 0.7F >= 0.7F is true. 0.69 fails
                    ' the first test and passes the second, so it goes to notequals.
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case 2
                    If estatsumm2.RecordCount > 0 Then
                        estatsumm2.MoveFirst()
                        estatsumm2.MoveLast()
                        obs_count = CShort(estatsumm2.RecordCount)
                    End If
                    estatsumm2.FindFirst("ID = 1")
                    k = estatsumm2.Fields("bw_likelihood").Value
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case 3
                    If estatsumm3.RecordCount > 0 Then
                        estatsumm3.MoveFirst()
                        estatsumm3.MoveLast()
                        obs_count = CShort(estatsumm3.RecordCount)
                    End If
                    estatsumm3.FindFirst("ID = 1")
                    k = estatsumm3.Fields("bw_likelihood").Value
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case 4
                    If estatsumm4.RecordCount > 0 Then
                        estatsumm4.MoveFirst()
                        estatsumm4.MoveLast()
                        obs_count = CShort(estatsumm4.RecordCount)
                    End If
                    estatsumm4.FindFirst("ID = 1")
                    k = estatsumm4.Fields("bw_likelihood").Value
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case 5
                    If estatsumm5.RecordCount > 0 Then
                        estatsumm5.MoveFirst()
                        estatsumm5.MoveLast()
                        obs_count = CShort(estatsumm5.RecordCount)
                    End If
                    estatsumm5.FindFirst("ID = 1")
                    k = estatsumm5.Fields("bw_likelihood").Value
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case 6
                    If estatsumm6.RecordCount > 0 Then
                        estatsumm6.MoveFirst()
                        estatsumm6.MoveLast()
                        obs_count = CShort(estatsumm6.RecordCount)
                    End If
                    estatsumm6.FindFirst("ID = 1")
                    k = estatsumm6.Fields("bw_likelihood").Value
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case 7
                    If estatsumm7.RecordCount > 0 Then
                        estatsumm7.MoveFirst()
                        estatsumm7.MoveLast()
                        obs_count = CShort(estatsumm7.RecordCount)
                    End If
                    estatsumm7.FindFirst("ID = 1")
                    k = estatsumm7.Fields("bw_likelihood").Value
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case 8
                    If estatsumm8.RecordCount > 0 Then
                        estatsumm8.MoveFirst()
                        estatsumm8.MoveLast()
                        obs_count = CShort(estatsumm8.RecordCount)
                    End If
                    estatsumm8.FindFirst("ID = 1")
                    k = estatsumm8.Fields("bw_likelihood").Value
                    If k >= 0.7F Then
                        equals = equals & Space(5) & employment_category(i)
                    ElseIf k < 0.7 Then
                        notequals = notequals & Space(5) & employment_category(i)
                    End If
                Case Else
            End Select
        Next i


        ' lblBW1 lists the categories below the threshold. An empty list shows "---" so that the
        ' label is never left blank.
        If notequals = "" Then
            lblBW1.Text = "---"
        Else
            lblBW1.Text = notequals
        End If
        ' lblBW2 lists the categories at or above the threshold, with the same "---" placeholder
        ' when none qualify.
        If equals = "" Then
            lblBW2.Text = "---"
        Else
            lblBW2.Text = equals
        End If
    End Sub
#End Region

#Region "Mouse Enter and Mouse Leave"
    Private Sub cmdReport_MouseEnter(sender As Object, e As System.EventArgs) Handles cmdReport.MouseEnter
        ' Each MouseEnter and MouseLeave pair switches a button between its "on" and "off"
        ' resource images to give hover feedback.
        cmdReport.BackgroundImage = My.Resources.report_on
    End Sub
    Private Sub cmdReport_MouseLeave(sender As Object, e As System.EventArgs) Handles cmdReport.MouseLeave
        ' Restores the report button's resting image when the pointer leaves it.
        cmdReport.BackgroundImage = My.Resources.report_off
    End Sub
    Private Sub btnOK_MouseEnter(sender As Object, e As System.EventArgs) Handles btnOK.MouseEnter
        ' Shows the OK button's highlighted image while the pointer is over it.
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(sender As Object, e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(sender As Object, e As System.EventArgs) Handles btnNext.MouseEnter
        ' Shows the Next button's highlighted image while the pointer is over it.
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(sender As Object, e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(sender As Object, e As System.EventArgs) Handles btnBack.MouseEnter
        ' Shows the Back button's highlighted image while the pointer is over it.
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(sender As Object, e As System.EventArgs) Handles btnReturnMain.MouseEnter
        ' Shows the Return-to-main button's highlighted image while the pointer is over it.
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(sender As Object, e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(sender As Object, e As System.EventArgs) Handles btnPrint.MouseEnter
        ' Shows the Print button's highlighted image while the pointer is over it.
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(sender As Object, e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(sender As Object, e As System.EventArgs) Handles btnExit.MouseEnter
        ' Shows the Exit button's highlighted image while the pointer is over it.
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(sender As Object, e As System.EventArgs) Handles btnExit.MouseLeave
        ' Restores the Exit button's resting image when the pointer leaves it.
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
#End Region

End Class
