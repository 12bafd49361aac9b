''' <summary>
''' Shows a warning page when the flags mark the region's population-per-household or
''' population-per-employee ratio as low or high. On load it positions and styles the form from
''' shared settings and sets which navigation buttons appear. It then picks at most one message per
''' ratio and packs the chosen messages, in order, into the two comment labels. The navigation
''' buttons close the form: Next opens P5_31_B first, and Exit opens P5_E and records f_back and
''' f_exit. Print hides its own button while the form is captured, and the page settings force
''' landscape with fixed margins.
''' </summary>
Public Class P4_30_D

    ''' <summary>
    ''' Builds the page. The styling only reads shared values, while the message logic below depends
    ''' on the order in which the two slots are filled and then read.
    ''' </summary>
    Private Sub P4_30_D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Slots 1 and 2 hold the household and employee messages. Slot 0 is never assigned and
        ' stays Nothing, which VB string comparison treats as equal to an empty string.
        Dim line1(2) As String
        Dim count, count1 As Integer
        Dim count2, count3 As Integer

        'Finds the location of the center of the form
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        'Sets the background color of the form
        Me.BackColor = formBackColor
        'Sets the background image of the form
        Me.BackgroundImage = formBackground
        'Allows the form place's the picture properly
        Me.BackgroundImageLayout = ImageLayout.Center
        'Set the picture loacation
        picTitle.Image = formTitle
        'Display the Project name 
        lblProjectName.Text = region_name

        'Set the transparency color
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        'Set button visibility
        ButtonVisible()

        'Assign value to the labels
        If (low1_flag = True) Then
            ' The low flag is tested first, so if both low1_flag and high1_flag were True only the
            ' low message would be used. If neither is set, slot 1 stays empty.
            line1(1) = "Population per Household: A regional population to household ratio less than 1.00, implies there is less than 1 person living in each household. Please review your DOPU numbers before proceeding to the next section of TELUM."
        ElseIf (high1_flag = True) Then
            line1(1) = "Population per Household: A regional population to household ratio greater than 3.00 implies there are more than 3 persons living in each household. Please review your DOPU numbers before proceeding to the next section of TELUM."
        End If

        If (low2_flag = True) Then
            line1(2) = "Population per Employee: Your DOPU numbers imply that there is less than 1 person per job in the region. Please review your DOPU numbers before proceeding to the next section of TELUM."
        ElseIf (high2_flag = True) Then
            ' value2 is concatenated as it stands, so its default string form is what the user
            ' reads.
            line1(2) = "Population per Employee: Your DOPU numbers imply that there are " & value2 & " persons per job present in the region. If this is true for your region, continue to the next section. If not review your DOPU data inputs."
        End If

        ' count2 is the number of messages to show, from 0 to 2. It bounds the label index, so
        ' lblComm_1 is only written when both messages exist.
        count2 = 0
        If line1(1) <> "" Then count2 = count2 + 1
        If line1(2) <> "" Then count2 = count2 + 1

        ' count3 is the first label index the next message may fill. With both messages, pass 0
        ' writes message 1 to lblComm_0 and then writes slots 0 and 1 into the two labels. Pass 1
        ' then runs count1 = 1, writing message 1 to lblComm_0 and message 2 to lblComm_1, and
        ' that is the final state. With only message 2, pass 1 runs count1 = 0 and puts it in
        ' lblComm_0. With no messages, no label text is changed.
        count3 = 0
        For count = 0 To 1
            If line1(count + 1) <> "" Then
                For count1 = count3 To count2 - 1
                    If count1 = 0 Then
                        lblComm_0.Text = line1(count + 1)
                    ElseIf count1 = 1 Then
                        lblComm_0.Text = line1(count)
                        lblComm_1.Text = line1(count + 1)
                    End If
                Next
                ' Advances so a later message starts at the next label position.
                count3 = count3 + 1
            End If
        Next

    End Sub
    Private Sub P4_30_D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'Dispose of the form
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows P5_31_B before closing this form, so the application moves straight to the next step.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P5_31_B.Show()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Back and Main Menu only close this form; no other page is opened here.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintDialog As New PrintDialog
        Dim DialogueResult As DialogResult

        ' The button stays hidden through the dialog and the print so that it is not captured in
        ' the printed image. It is shown again whether or not the user confirms.
        btnPrint.Visible = False
        DialogueResult = PrintDialog.ShowDialog()
        If DialogueResult = Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer's name is passed to PrintForm; the page layout comes from
            ' PrintForm_QueryPageSettings.
            PrintForm.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, CType(0, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption))
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are given as left, right, top and bottom in hundredths of an inch: 0.2 in on the
        ' left, 0.4 in on the top, and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P5_E.Show()

        'Sets any global variables
        f_back = "p5_31_c"
        f_exit = "p5_31"

        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, using TELUM as the keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ''' <summary>
    ''' Fixes the navigation set for this page: Print, Main Menu and Next are shown, and Exit, Back
    ''' and OK are hidden, so their click handlers run only if something else makes them visible.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = True
        btnReturnMain.Visible = True
        btnBack.Visible = False
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

#Region "Button Color Sub"
    ''' <summary>
    ''' Each button swaps to its _on resource image when the pointer enters and back to its _off
    ''' image when it leaves, giving a hover effect.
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
