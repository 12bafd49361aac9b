''' <summary>
''' A step form that edits 16 impedance values held in the shared ModTipu.top4x4_imped array. Load
''' fills the 16 txtTop4x4 boxes from that array and sets the buttons shown for this step. Next
''' converts and checks every box in order, writes each accepted value back into the array, then
''' opens P5_30_7. Back returns to P5_30_5 without saving, and Exit stores step names in
''' ModTipu.f_back and ModTipu.f_exit before opening P5_E. Each step is a separate form that is
''' closed as the next one is shown.
''' </summary>
Public Class P5_30_6
    Private Sub P5_30_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intIndex As Integer
        Me.Location = New System.Drawing.Point(ModGlobal.formLocationX, ModGlobal.formLocationY)
        Me.BackColor = ModGlobal.formBackColor
        Me.BackgroundImage = ModGlobal.formBackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picTitle.Image = ModGlobal.formTitle

        ' The region name comes from shared module state, so it is whatever the earlier steps
        ' stored there.
        lblProjectName.Text = ModTipu.region_name
        'make background transparent.....
        pnlBackground.BackColor = System.Drawing.Color.FromArgb(100, 34, 69, 138)

        'Set buttons visible property
        ButtonVisible()

        'If travel time file is loaded fill to the text box
        For intIndex = 0 To 15
            ' Only non-empty entries overwrite a box, so a box keeps its designer text until a
            ' value has been stored for that slot.
            If ModTipu.top4x4_imped(intIndex) <> "" Then
                txtTop4x4(intIndex).Text = ModTipu.top4x4_imped(intIndex)
            End If
        Next

        'Now highlight the first value
        txtTop4x4(0).SelectionStart = 0
        ' Selecting all of the first box's text means the first keystroke replaces it instead of
        ' appending to it.
        txtTop4x4(0).SelectionLength = Len(txtTop4x4(0).Text)

    End Sub
    Private Sub P5_30_6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Because the wizard shows forms through their default instances, disposing here makes the
        ' next Show build a fresh form, whose Load refills the boxes from the shared array.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Dim intIndex As Integer
        Dim intResponse As DialogResult

        For intIndex = 0 To 15
            ' The converted text is written back into the box, so what the user sees is exactly
            ' what gets checked and stored below.
            txtTop4x4(intIndex).Text = ModTipu.DoubleToInteger(txtTop4x4(intIndex).Text)
            'Check whether the text box content is a number
            If IsNumeric(txtTop4x4(intIndex).Text) = False Then
                MessageBox.Show("Please enter a integer value", ModGlobal.strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtTop4x4(intIndex).Focus()
                txtTop4x4(intIndex).SelectAll()
                Exit Sub
            ElseIf ((txtTop4x4(intIndex).Text <= 0) Or (txtTop4x4(intIndex).Text < 1)) Then
                MessageBox.Show("The impedance value MUST be an integer greater than 'zero'", ModGlobal.strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTop4x4(intIndex).Focus()
                txtTop4x4(intIndex).SelectAll()
                Exit Sub
            ElseIf (txtTop4x4(intIndex).Text = 1) Then
                ' A value of exactly 1 is allowed but needs confirmation.
                intResponse = MessageBox.Show("Warning: The entered impedance value is equal to 1. " & _
               "This is unusually small value. It is " & _
                "suggested that you review the impedance file for your region and confirm this is correct value before proceeding." & vbCrLf & _
                vbCrLf & "Would you like to change the impedance value you just entered?" & vbCr & _
                "(Click 'Yes' to change the value, or 'No' to proceed without changes)." _
                , ModGlobal.strAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                ' Yes stops the loop so the value can be edited. No falls through, and 1 is stored
                ' like any other valid value.
                If intResponse = Windows.Forms.DialogResult.Yes Then
                    txtTop4x4(intIndex).Focus()
                    txtTop4x4(intIndex).SelectAll()
                    Exit Sub
                ElseIf intResponse = Windows.Forms.DialogResult.No Then
                End If

            End If
            ' Checking and storing happen in the same loop. If box 5 fails, boxes 0 to 4 have
            ' already been written to the shared array, even though the form stays open.
            ModTipu.top4x4_imped(intIndex) = txtTop4x4(intIndex).Text
        Next

        ' The next step is shown before this form closes. Its FormClosed handler then disposes
        ' this instance.
        P5_30_7.Show()
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Going back does not save the boxes. Any edits not yet stored by Next are lost when this
        ' form is disposed.
        P5_30_5.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        btnPrint.Visible = False
        Dim pd As New PrintDialog
        Dim result As DialogResult = pd.ShowDialog()
        If result = DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape set in PrintForm_QueryPageSettings
            ' are kept.
            PrintForm.PrinterSettings.PrinterName = pd.PrinterSettings.PrinterName
            PrintForm.Print(Me, CType(0, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption))
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0) 'set left margin to 20/100 and top margin to 40/100 of an inch
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Records this step's name and the preceding step's name, the one Back opens, in shared
        ' fields before P5_E is shown.
        ModTipu.f_back = "p5_30_6"
        ModTipu.f_exit = "p5_30_5"
        P5_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' This runs whenever focus leaves any of the 16 boxes. Pressing Enter fires btnNext through
    ''' AcceptButton without focus leaving the box, so btnNext_Click applies the same conversion
    ''' before checking.
    ''' </summary>
    Private Sub txtTop4x4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTop4x4.Leave
        ' txtTop4x4 is a control array, so one handler serves all 16 boxes and GetIndex finds
        ' which box lost focus.
        Dim Index As Short = txtTop4x4.GetIndex(eventSender)

        txtTop4x4(Index).Text = ModTipu.DoubleToInteger(txtTop4x4(Index).Text)

    End Sub


    ''' <summary>
    ''' For this step only Exit, Back and Next are offered. Print, Main menu and OK are hidden, so
    ''' their click handlers are reachable only if these flags change.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each button has an _on image for hover and an _off image that is restored when the pointer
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
