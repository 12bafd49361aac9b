''' <summary>
''' Collects impedance values for one forecast year of a run: three single values plus sixteen top
''' and sixteen bottom values, each held in its own text-box control array. On load the form reads
''' the year and any values already stored for it from shared arrays indexed by loop_num and
''' iFcst_run, so returning to this screen shows what was entered before. Next rounds and checks
''' every box, writes the accepted values back into the same rows, then opens P7_20. Back opens
''' P7_18_1, and Exit hands off to the P7_E confirmation form. Every path away closes this form, and
''' closing disposes it.
''' </summary>
Public Class P7_19

    Private Sub P7_19_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window position, colors, background and title image come from shared values, so each
        ' screen of the sequence opens in the same place with the same look.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        'set project name to current
        lblProjectName.Text = region_name
        ' Alpha 100 of 255 makes the panel partly transparent, so it tints the background image
        ' behind it rather than hiding it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        Call ButtonVisible()
        ' LoadForm fills the boxes from the stored arrays, so values saved earlier by Next
        ' reappear when this year's screen opens again.
        LoadForm()
    End Sub

    Private Sub P7_19_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'closes this form
        Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation stops at the first bad box and focuses and selects it so the user can retype.
    ''' Nothing is stored unless all 35 boxes pass.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim j As Integer
        Dim response As DialogResult
        For j = 0 To 2
            ' Rounding happens before the numeric test, and the rounded text is written back into
            ' the box, so the user sees the value that will be checked and saved.
            txtImp(j).Text = DoubleToInteger(txtImp(j).Text)
            If IsNumeric(txtImp(j).Text) Then
                ' Text is compared with numbers through late-bound conversion, so any value below
                ' 1 is rejected here. For example, 0 or -3 fails, 1 falls to the warning branch,
                ' and 2 or more passes silently.
                If txtImp(j).Text <= 0 Or txtImp(j).Text < 1 Then
                    MessageBox.Show("The impedance value MUST be an integer greater than 'zero'", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtImp(j).Focus()
                    txtImp(j).SelectAll()
                    Exit Sub
                ElseIf txtImp(j).Text = 1 Then
                    ' A value of exactly 1 is allowed but questioned. Yes returns to the box and
                    ' stops, while No keeps the value and carries on with the next box.
                    response = MessageBox.Show("Warning: The entered impedance value is equal to 1. This is unusually small value. It is suggested that you review the impedance file for your region and confirm this is correct value before proceeding." & vbCrLf & vbCrLf & "Would you like to change the impedance value you just entered?" & vbCr & "(Click 'Yes' to change the value, or 'No' to proceed without changes).", strAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If response = Windows.Forms.DialogResult.Yes Then
                        txtImp(j).Focus()
                        txtImp(j).SelectAll()
                        Exit Sub
                    ElseIf response = Windows.Forms.DialogResult.No Then
                    End If
                End If
            Else
                ' Reached when the text, after rounding, is not numeric, such as an empty box or
                ' letters.
                MessageBox.Show("Please enter a integer value", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtImp(j).Focus()
                txtImp(j).SelectAll()
                Exit Sub
            End If
        Next j

        ' The top and bottom boxes share one index, so they are checked in pairs: top 0, bottom 0,
        ' top 1, bottom 1, and so on up to index 15.
        For j = 0 To 15
            txtTopImp(j).Text = DoubleToInteger(txtTopImp(j).Text)
            If IsNumeric(txtTopImp(j).Text) Then
                If txtTopImp(j).Text <= 0 Or txtTopImp(j).Text < 1 Then
                    MessageBox.Show("The impedance value MUST be an integer greater than 'zero'", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtTopImp(j).Focus()
                    txtTopImp(j).SelectAll()
                    Exit Sub
                ElseIf txtTopImp(j).Text = 1 Then
                    response = MessageBox.Show("Warning: The entered impedance value is equal to 1. This is unusually small value. It is suggested that you review the impedance file for your region and confirm this is correct value before proceeding." & vbCrLf & vbCrLf & "Would you like to change the impedance value you just entered?" & vbCr & "(Click 'Yes' to change the value, or 'No' to proceed without changes).", strAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If response = Windows.Forms.DialogResult.Yes Then
                        txtTopImp(j).Focus()
                        txtTopImp(j).SelectAll()
                        Exit Sub
                    ElseIf response = Windows.Forms.DialogResult.No Then
                    End If
                End If
            Else
                MessageBox.Show("Please enter a integer value", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtTopImp(j).Focus()
                txtTopImp(j).SelectAll()
                Exit Sub
            End If
            txtBottomImp(j).Text = DoubleToInteger(txtBottomImp(j).Text)
            If IsNumeric(txtBottomImp(j).Text) Then
                If txtBottomImp(j).Text <= 0 Or txtBottomImp(j).Text < 1 Then
                    MessageBox.Show("The impedance value MUST be an integer greater than 'zero'", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtBottomImp(j).Focus()
                    txtBottomImp(j).SelectAll()
                    Exit Sub
                ElseIf txtBottomImp(j).Text = 1 Then
                    response = MessageBox.Show("Warning: The entered impedance value is equal to 1. This is unusually small value. It is suggested that you review the impedance file for your region and confirm this is correct value before proceeding." & vbCrLf & vbCrLf & "Would you like to change the impedance value you just entered?" & vbCr & "(Click 'Yes' to change the value, or 'No' to proceed without changes).", strAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If response = Windows.Forms.DialogResult.Yes Then
                        txtBottomImp(j).Focus()
                        txtBottomImp(j).SelectAll()
                        Exit Sub
                    ElseIf response = Windows.Forms.DialogResult.No Then
                    End If
                End If
            Else
                MessageBox.Show("Please enter a integer value", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtBottomImp(j).Focus()
                txtBottomImp(j).SelectAll()
                Exit Sub
            End If
        Next j

        ' Row loop_num - 1 is the same row LoadForm reads, so values saved here reappear when this
        ' year's screen is shown again.
        avg_imped_FY(loop_num - 1) = txtImp(0).Text
        small_imped_FY(loop_num - 1) = txtImp(1).Text
        large_imped_FY(loop_num - 1) = txtImp(2).Text

        Dim i As Integer
        For i = 0 To 15
            top4x4_imped_FY(loop_num - 1, i) = txtTopImp(i).Text
            bottom4x4_imped_FY(loop_num - 1, i) = txtBottomImp(i).Text
        Next i
        '********proceed to define data on next screen***********
        P7_20.Show()
        ' Close runs only after every value has been stored and P7_20 has been shown.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Back discards any edits made on this screen, because nothing is validated or stored before
    ''' P7_18_1 opens.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        'go back to previous screen
        P7_18_1.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only closes the form, which disposes it through FormClosed. ButtonVisible hides this button,
    ''' so it cannot be clicked on this screen.
    ''' </summary>
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        'close this form
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Hide Buttons
        btnPrint.Visible = False
        'Show Dialog before Printing
        Dim PrintDialog As New PrintDialog
        ' The local variable named DialogResult hides the type name, which is why the comparison
        ' below spells out Windows.Forms.DialogResult.OK.
        Dim DialogResult As DialogResult = PrintDialog.ShowDialog
        'Printing is done here
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape set in PrintForm_QueryPageSettings
            ' stay in effect.
            PrintForm.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints only the client area of the form, without title
            ' bar or borders.
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        'Show Hide Buttons
        btnPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Margins takes left, right, top and bottom in that order, so this gives a 0.2 inch left
    ''' margin, a 0.4 inch top margin and none on the right or bottom.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set Page Setup margin
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0) 'units in hundredth of an inch
        'Set landscape
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' Both shared values are written before P7_E is shown, so they are already set when that form
    ''' appears.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' to identify where we first access the form P7_E from 
        f_back = "P7_19"
        f_exit = "P7_14"  'only used if user clicks 'Exit' button on form
        P7_E.Show()     'form to confirm whether user wishes to exit
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' ShowDialog is modal, so this form takes no input until the about box closes.
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' AssociateIndex opens the help file on its index rather than on a particular topic.
    ''' </summary>
    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        'show help
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    ''' <summary>
    ''' Turns Enter into Tab so the user can move through the sixteen top boxes with Enter. txtImp
    ''' has no such handler, so Enter in those boxes is left to the text box.
    ''' </summary>
    Private Sub txtTopImp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTopImp.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii = 13 Then 'Key press enter convert to Tab
            SendKeys.Send("{tab}")
            ' Setting the code to 0 and marking the event handled drops the Enter character
            ' itself, so only the queued Tab takes effect. Other keys pass through as Chr(Asc(c)).
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab handling as txtTopImp_KeyPress, for the sixteen bottom boxes.
    ''' </summary>
    Private Sub txtBottomImp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBottomImp.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii = 13 Then 'Key press enter convert to Tab
            SendKeys.Send("{tab}")
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtImp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImp.Leave
        ' GetIndex finds which member of the control array raised the event, so one handler serves
        ' all three boxes.
        Dim Index As Short = Me.txtImp.GetIndex(CType(sender, TextBox))

        ' Rounding when the user leaves a box shows the integer form straight away. btnNext_Click
        ' rounds again, so a box the user never left is still rounded before it is checked.
        txtImp(Index).Text = DoubleToInteger(txtImp(Index).Text)

    End Sub

    ''' <summary>
    ''' Same rounding as txtImp_Leave, for the sixteen top boxes.
    ''' </summary>
    Private Sub txtTopImp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTopImp.Leave
        Dim Index As Short = Me.txtTopImp.GetIndex(CType(sender, TextBox))

        txtTopImp(Index).Text = DoubleToInteger(txtTopImp(Index).Text)
    End Sub

    ''' <summary>
    ''' Same rounding as txtImp_Leave, for the sixteen bottom boxes.
    ''' </summary>
    Private Sub txtBottomImp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBottomImp.Leave
        Dim Index As Short = Me.txtBottomImp.GetIndex(CType(sender, TextBox))

        txtBottomImp(Index).Text = DoubleToInteger(txtBottomImp(Index).Text)

    End Sub

    ''' <summary>
    ''' Print, main menu and OK stay hidden on this screen. Only Exit, Back and Next are offered.
    ''' </summary>
    ''' <summary>
    ''' Shows the forecast year being checked and any values already entered for it.
    ''' </summary>
    Private Sub LoadForm()
        Dim i As Integer
        ' The year array is indexed by loop_num itself, while every impedance array uses loop_num
        ' - 1. For example, loop_num 1 shows year column 1 and row 0 of the impedance arrays.
        lblYear.Text = CStr(new_array_Forecast_Years(iFcst_run, loop_num))
        ' Stored values are put into the boxes as they stand. Nothing is checked here; checking
        ' happens only in btnNext_Click.
        txtImp(0).Text = avg_imped_FY(loop_num - 1)
        txtImp(1).Text = small_imped_FY(loop_num - 1)
        txtImp(2).Text = large_imped_FY(loop_num - 1)
        For i = 0 To 15
            txtTopImp(i).Text = top4x4_imped_FY(loop_num - 1, i)
            txtBottomImp(i).Text = bottom4x4_imped_FY(loop_num - 1, i)
        Next i
    End Sub

    ''' <summary>
    ''' Runs on every Load. The handlers of hidden buttons stay attached but cannot be clicked while
    ''' their buttons are hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        'button visibility
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
    'Change button background
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button's MouseEnter and MouseLeave handlers swap between its _on and _off resource
        ' images to give a hover highlight, and every pair below follows the same pattern.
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
