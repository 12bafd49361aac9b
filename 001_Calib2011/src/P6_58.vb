Public Class P6_58
    Private Sub P6_58_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Position, colour, background and title image come from shared values, not the designer
        ' settings.
        Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        'This block displays the current project name
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent, so the form background
        ' shows through it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()
        LoadForm()
    End Sub

    ''' <summary>
    ''' Disposing on close means the next use of the default P6_58 instance builds a new form, and
    ''' its Load runs LoadForm again with fresh data.
    ''' </summary>
    Private Sub P6_58_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'When this form is closed
        Me.Dispose()
    End Sub

    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        ' The next screen is opened before this one closes, the same order used by Back and Exit.
        P6_52.Show()
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        'This determines if MAPIT is available based on the highlight text screens from the individual surveys in the CA module
        If hiliteLargestZone(1) = True Then
            boolMapItTxt = True
            If hiliteLargestZone(1) = True Then
                boolMapItTxt = True
                If hiliteTotalEmp(1) = True Then
                    boolMapItTxt = True
                    If hiliteTotalHH(1) = True Then
                        boolMapItTxt = True
                    Else
                        boolMapItTxt = False
                    End If
                Else
                    boolMapItTxt = False
                End If
            Else
                boolMapItTxt = False
            End If
        Else
            boolMapItTxt = False
        End If

        ' Routing: with usingMapit(1) True, a False flag opens mapit_13 and a True flag opens
        ' mapit_14. With usingMapit(1) False, P6_10 opens instead. Every branch records "P6_58" as
        ' the prior screen before the next screen shows.
        If usingMapit(1) = True And boolMapItTxt = False Then
            mapit_prior_screen = "P6_58"
            mapit_13.Show()
        ElseIf usingMapit(1) = True And boolMapItTxt = True Then
            mapit_prior_screen = "P6_58"
            mapit_14.Show()
        ElseIf usingMapit(1) = False Then
            mapit_prior_screen = "P6_58"
            P6_10.Show()
        End If
        Me.Close()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_43.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'Button is disabled when TELUM first opens. Button is activated when other screens open.
        'print screenshot
        ' The print button is hidden during printing so it does not appear on the printed image.
        ' It is shown again afterwards, whether the dialog was accepted or cancelled.
        Me.btnPrint.Visible = False
        'The PrintDialog provides a way to select a printer and designate which pages to print
        Dim pd As PrintDialog = New PrintDialog
        Dim result As DialogResult
        result = pd.ShowDialog

        'Indicate that the pd should have a result
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. Other dialog choices, such as
            ' copies, are not passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = pd.PrinterSettings.PrinterName
            'Following statement prints only the form
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'When this form is closed, it saves a record of the form you came from
        f_back = "P6_58"
        f_exit = "P6_43"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Modal, so this screen stays blocked until the About box is closed.
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Dim strHelpFilePath As String
        Dim strTopic As String
        strHelpFilePath = "TelumHelp.chm"
        strTopic = "TELUM"
        ' Opens the help file's keyword index at the "TELUM" entry. The file name has no folder,
        ' so it is not tied to an absolute location.
        Help.ShowHelp(Me, strHelpFilePath, HelpNavigator.KeywordIndex, strTopic)
    End Sub

    Private Sub ButtonVisible()
        'when you first start this form, choose which buttons will be visible
        Me.btnExit.Visible = True
        ' Print, Main Menu and OK start hidden, so their handlers only run if another path makes
        ' them visible. Next is also the AcceptButton, so Enter moves forward.
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True

        Me.btnNext.Visible = True
        Me.btnOK.Visible = False

    End Sub

    Private Sub LoadForm()
        'Based on how many categories are in the Calibration project, those BW likely or not will be populated with results
        Dim i As Integer
        Dim BWcatMap As String = ""
        Dim BWcatNotMap As String = ""
        ' Each category index reads its own recordset, hstatsumm1 to hstatsumm8. Only cases 1 to 8
        ' exist, so any index above 8 matches no case and is left out of both lists without an
        ' error.
        For i = 1 To hh_cat_count
            Select Case (i)
                Case 1
                    'Get the record count of the table
                    If hstatsumm1.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm1.MoveFirst()
                        ' In DAO, RecordCount only counts the records accessed so far, so the
                        ' recordset is moved to the last record to get the full count.
                        hstatsumm1.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm1.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm1.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm1.Fields("bw_likelihood").Value)
                    ' The cut-off is inclusive: a value of exactly 0.7 counts as reliably forecast
                    ' and goes to lblBW2, and anything below goes to lblBW1. For example,
                    ' categories "Low" at 0.65 and "High" at 0.82 give lblBW1 = "  Low" and lblBW2
                    ' = "  High".
                    If BW_L >= 0.7F Then
                        ' Every name gets two leading spaces, so a non-empty list always starts
                        ' with two spaces and names are separated by two spaces.
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
                Case 2
                    'Get the record count of the table
                    If hstatsumm2.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm2.MoveFirst()
                        hstatsumm2.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm2.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm2.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm2.Fields("bw_likelihood").Value)
                    If BW_L >= 0.7F Then
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
                Case 3
                    'Get the record count of the table
                    If hstatsumm3.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm3.MoveFirst()
                        hstatsumm3.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm3.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm3.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm3.Fields("bw_likelihood").Value)
                    If BW_L >= 0.7F Then
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
                Case 4
                    'Get the record count of the table
                    If hstatsumm4.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm4.MoveFirst()
                        hstatsumm4.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm4.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm4.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm4.Fields("bw_likelihood").Value)
                    If BW_L >= 0.7F Then
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
                Case 5
                    'Get the record count of the table
                    If hstatsumm5.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm5.MoveFirst()
                        hstatsumm5.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm5.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm5.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm5.Fields("bw_likelihood").Value)
                    If BW_L >= 0.7F Then
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
                Case 6
                    'Get the record count of the table
                    If hstatsumm6.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm6.MoveFirst()
                        hstatsumm6.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm6.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm6.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm6.Fields("bw_likelihood").Value)
                    If BW_L >= 0.7F Then
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
                Case 7
                    'Get the record count of the table
                    If hstatsumm7.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm7.MoveFirst()
                        hstatsumm7.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm7.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm7.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm7.Fields("bw_likelihood").Value)
                    If BW_L >= 0.7F Then
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
                Case 8
                    'Get the record count of the table
                    If hstatsumm8.RecordCount > 0 Then
                        'Move recordset to first record
                        hstatsumm8.MoveFirst()
                        hstatsumm8.MoveLast(0)
                        Dim RecordCount As Short
                        RecordCount = hstatsumm8.RecordCount
                    End If
                    'Find the first record in the table
                    hstatsumm8.FindFirst("ID = 1")
                    Dim BW_L As Single
                    'If BW records in the database are >= 0.7 then it pertains to the BW likely category because the likelihood of 
                    'moving is high. Otherwise, the likelihood for a move is low. 
                    BW_L = CSng(hstatsumm8.Fields("bw_likelihood").Value)
                    If BW_L >= 0.7F Then
                        BWcatMap = BWcatMap & Space(2) & household_Category(i)
                    ElseIf BW_L < 0.7 Then
                        BWcatNotMap = BWcatNotMap & Space(2) & household_Category(i)
                    End If
            End Select
        Next i
        'The following blocks control the formatting of the BW records returned from the query above
        'BW categories that do not map are populated in the first label using the block below
        If BWcatNotMap = "" Then
            Me.lblBW1.Text = "---"
        Else
            Me.lblBW1.Text = BWcatNotMap
        End If
        'BW categories that do map are populated in the second label using the block below
        If BWcatMap = "" Then
            Me.lblBW2.Text = "---"
        Else
            Me.lblBW2.Text = BWcatMap
        End If

    End Sub

#Region "Mouse Events"
    Private Sub cmdReport_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseEnter
        ' Each button swaps to its "on" image on hover and back to "off" on leave. The designer
        ' sets the "off" images as the starting state.
        cmdReport.BackgroundImage = My.Resources.report_on
    End Sub
    Private Sub cmdReport_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseLeave
        cmdReport.BackgroundImage = My.Resources.report_off
    End Sub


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

#End Region

End Class
