' Shows a results screen with three summary values and two 4x4 matrices, and marks in red any
' shown value that differs from its matching shared value. The Load handler applies the shared
' layout settings, sets which buttons show, then runs LoadForm, which reads only shared variables
' and fills the text boxes and list boxes. Next opens P5_32_C or P5_32_D depending on err_flag,
' and Back returns to P5_31. Print, Exit, About and Help are the same controls shared with the
' other step forms, and the button images swap on mouse hover.
Imports Microsoft.VisualBasic.Compatibility.VB6
Public Class P5_32

    Private Sub P5_32_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load everything for defined for form layout/design
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through, so the form's background
        ' image still shows behind it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'Call the subroutine to set button visibility for Forward Backward Exit etc.
        Call ButtonVisible()
        Call LoadForm()
    End Sub

    Private Sub P5_32_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Dispose runs as soon as the form is closed, so showing this form again creates a new
        ' instance whose Load fills the lists from scratch.
        Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The error flag decides which follow-up form comes next. The new form is shown before
        ' this one closes.
        If err_flag = True Then
            P5_32_C.Show()
        ElseIf err_flag = False Then
            P5_32_D.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_31.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        'Returns to main page
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Prints the current form
        btnPrint.Visible = False
        Dim printDialog As New System.Windows.Forms.PrintDialog
        Dim DialogResult As System.Windows.Forms.DialogResult
        DialogResult = printDialog.ShowDialog
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer is taken from the dialog. The margins and landscape setting
            ' in PrintForm_QueryPageSettings still apply, and other choices made in the dialog are not used.
            Me.PrintForm.PrinterSettings.PrinterName = printDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints only the client area of the form, leaving out
            ' the title bar and border.
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, given as left, right, top, bottom: 0.2 inch left,
        ' 0.4 inch top and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        '---------------------------------ADDED FOR EXIT----------------
        P5_E.Show()
        ' These two shared values are set only after P5_E.Show() returns, so any code that runs
        ' inside that Show call still sees their earlier values.
        f_back = "p5_32"
        f_exit = "p5_31"
        '------------------------ADDED OVER---------------------------
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        'Show the help file
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        'Control what buttons are visible on this form
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = True
        ' This form is a middle step in a sequence, so the Back and Next buttons show and OK and
        ' Return to Main are hidden.
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False
    End Sub
    Private Sub LoadForm()
        Dim i As Integer
        Dim work_string(100) As String
        Dim comma_string(100) As String
        '*** LOADING THE SUMMARY RESULTS ***

        txt_empl_0.Text = avg_imped_txt
        txt_empl_1.Text = small_imped_txt
        txt_empl_2.Text = large_imped_txt

        '*** LOADING THE IMPEDANCE MATRIX LISTS ***
        ' The form load initializes the 16 item list boxes by adding the value of 0 to each box

        For i = 0 To 15
            ' SetItemString replaces an item at a given index, so these sixteen placeholder items
            ' must exist first. Without them, each call below would be out of range.
            List1.Items.Add("0")
            List2.Items.Add("0")
        Next i

        '*** FORM LIST 1
        SetItemString(List1, 0, Val(top4x4_imped_txt_1(0)))
        SetItemString(List1, 4, Val(top4x4_imped_txt_1(1)))
        SetItemString(List1, 8, Val(top4x4_imped_txt_1(2)))
        SetItemString(List1, 12, Val(top4x4_imped_txt_1(3)))
        SetItemString(List1, 1, Val(top4x4_imped_txt_2(0)))
        SetItemString(List1, 5, Val(top4x4_imped_txt_2(1)))
        SetItemString(List1, 9, Val(top4x4_imped_txt_2(2)))
        SetItemString(List1, 13, Val(top4x4_imped_txt_2(3)))
        SetItemString(List1, 2, Val(top4x4_imped_txt_3(0)))
        SetItemString(List1, 6, Val(top4x4_imped_txt_3(1)))
        SetItemString(List1, 10, Val(top4x4_imped_txt_3(2)))
        SetItemString(List1, 14, Val(top4x4_imped_txt_3(3)))
        SetItemString(List1, 3, Val(top4x4_imped_txt_4(0)))
        SetItemString(List1, 7, Val(top4x4_imped_txt_4(1)))
        SetItemString(List1, 11, Val(top4x4_imped_txt_4(2)))
        SetItemString(List1, 15, Val(top4x4_imped_txt_4(3)))

        '*** FORM LIST 2
        SetItemString(List2, 0, Val(bottom4x4_imped_txt_1(0)))
        SetItemString(List2, 4, Val(bottom4x4_imped_txt_1(1)))
        SetItemString(List2, 8, Val(bottom4x4_imped_txt_1(2)))
        SetItemString(List2, 12, Val(bottom4x4_imped_txt_1(3)))
        SetItemString(List2, 1, Val(bottom4x4_imped_txt_2(0)))
        SetItemString(List2, 5, Val(bottom4x4_imped_txt_2(1)))
        SetItemString(List2, 9, Val(bottom4x4_imped_txt_2(2)))
        SetItemString(List2, 13, Val(bottom4x4_imped_txt_2(3)))
        SetItemString(List2, 2, Val(bottom4x4_imped_txt_3(0)))
        SetItemString(List2, 6, Val(bottom4x4_imped_txt_3(1)))
        SetItemString(List2, 10, Val(bottom4x4_imped_txt_3(2)))
        SetItemString(List2, 14, Val(bottom4x4_imped_txt_3(3)))
        SetItemString(List2, 3, Val(bottom4x4_imped_txt_4(0)))
        SetItemString(List2, 7, Val(bottom4x4_imped_txt_4(1)))
        SetItemString(List2, 11, Val(bottom4x4_imped_txt_4(2)))
        SetItemString(List2, 15, Val(bottom4x4_imped_txt_4(3)))

        '***********************************************************************************

        If Val(avg_imped) <> (Val(txt_empl_0.Text)) Then
            txt_empl_0.ForeColor = Color.Red
        End If
        If Val(small_imped) <> (Val(txt_empl_1.Text)) Then
            txt_empl_1.ForeColor = Color.Red
        End If
        If Val(large_imped) <> (Val(txt_empl_2.Text)) Then
            txt_empl_2.ForeColor = Color.Red
        End If
        For i = 0 To 15
            ' A ListBox has one ForeColor for all its items, so a single differing cell turns the
            ' whole list red. Once red, it stays red for the rest of the loop.
            If List1.Items.Item(i) <> (top4x4_imped(i)) Then
                List1.ForeColor = Color.Red
            End If
            If List2.Items.Item(i) <> (bottom4x4_imped(i)) Then
                List2.ForeColor = Color.Red
            End If
        Next i

    End Sub
#Region "Button Images"
    ''' <summary>
    ''' Each button shows an "on" image while the mouse is over it and its "off" image when the
    ''' mouse leaves.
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
#End Region

End Class
