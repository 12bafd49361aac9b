''' <summary>
''' Lets the user mark which household categories count as low income and which as high income,
''' using two parallel rows of eight checkboxes. On load the form restores the marks from
''' hhchklist.txt in the TELUM_SYS folder under app_path. Each checkbox change is copied into the
''' shared hhlowcat_chk or hhhighcat_chk array. Next and Exit both rewrite the file from those
''' arrays, then open another form and close this one. Category names come from the 1-based
''' household_Category array and their number from hh_cat_count, while the checkbox and flag arrays
''' are 0-based, so category i always pairs with index i - 1.
''' </summary>
Public Class P6_10B


    Private check_flag_lo As Boolean
    Private check_flag_hi As Boolean

    ''' <summary>
    ''' Applies the shared window position, colours and title image, then sets the buttons before
    ''' LoadForm restores the saved checkbox states; the panel colour is semi-transparent, with
    ''' alpha 100 of 255.
    ''' </summary>
    Private Sub P6_10B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        lblProjectName.Text = region_name
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        Call ButtonVisible()
        Call LoadForm()


    End Sub

    ''' <summary>
    ''' Disposing on close means the next use of the default P6_10B instance creates a fresh form,
    ''' so Load and LoadForm run again and re-read the file.
    ''' </summary>
    Private Sub P6_10B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Both labels open a further form without closing this one: lblHI opens P6_11C and lblLI opens
    ''' P6_11B.
    ''' </summary>
    Private Sub lblHI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblHI.Click
        P6_11C.Show()
    End Sub

    Private Sub lblLI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblLI.Click
        P6_11B.Show()
    End Sub

    Private Sub chkHHLow_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHHLow.CheckStateChanged
        ' The checkboxes form a control array, so GetIndex maps the sender back to its 0-based
        ' slot, which is category Index + 1. When LoadForm sets a box and its state actually
        ' changes, this handler also runs, so restoring from the file keeps hhlowcat_chk in step
        ' with the boxes.
        Dim Index As Integer = chkHHLow.GetIndex(CType(eventSender, CheckBox))
        hhlowcat_chk(Index) = chkHHLow(CShort(Index)).CheckState

    End Sub

    Private Sub chkHHHigh_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHHHigh.CheckStateChanged
        ' Same mapping as the low-income handler, writing into hhhighcat_chk instead.
        Dim Index As Integer = chkHHHigh.GetIndex(CType(eventSender, CheckBox))
        hhhighcat_chk(Index) = chkHHHigh(CShort(Index)).CheckState

    End Sub

    ''' <summary>
    ''' ButtonVisible hides this button when the form loads.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim jcount, n, i As Integer

        ' Any runtime error from here on, such as the file failing to open, jumps to Problem,
        ' which shows the message box and leaves this form open.
        On Error GoTo Problem

        jcount = 0
        For i = 0 To 7
            If chkHHLow(CShort(i)).CheckState = CheckState.Checked Then
                jcount = jcount + 1
            End If
        Next i

        ' FreeFile supplies an unused file number, and OpenMode.Output replaces any earlier list
        ' with the current flags.
        n = FreeFile()
        FileOpen(n, app_path + "\TELUM_SYS\hhchklist.txt", OpenMode.Output)

        ' Each section is one header line followed by one "  name:value" line per category;
        ' LoadForm depends on this order and reads the value after the first colon.
        PrintLine(n, "Low income categories:")
        ' The value is the stored flag converted with CStr; LoadForm reads it back with Val, where
        ' 0 means unchecked and 1 means checked.
        For i = 1 To hh_cat_count
            PrintLine(n, "  " + household_Category(i) + ":" + CStr(hhlowcat_chk(i - 1)))
        Next

        jcount = 0
        For i = 0 To 7
            If chkHHHigh(CShort(i)).CheckState = CheckState.Checked Then
                jcount = jcount + 1
            End If
        Next i


        ' The high-income section follows directly, so N categories give 2N + 2 lines; with 4
        ' categories that is 10.
        PrintLine(n, "High income categories:")
        For i = 1 To hh_cat_count

            PrintLine(n, "  " + household_Category(i) + ":" + CStr(hhhighcat_chk(i - 1)))
        Next

        FileClose(n)


        ' Exit Sub keeps the success path from falling through into the Problem handler.
        P6_10_1.Show()
        Me.Close()
        Exit Sub
Problem:
        MsgBox("You must check off at least one employment category but not all employment categories.", , "Troubleshoot")
        Exit Sub
    End Sub


    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Back returns to P6_10A without saving the file, though the shared flag arrays already
        ' hold any changes made here.
        P6_10A.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The print button is hidden so it does not appear in the printed image of the form, and
        ' it is shown again afterwards whether or not the user printed.
        btnPrint.Visible = False

        ' Display the Print dialog box.
        Dim pd As New PrintDialog()
        Dim response As DialogResult = pd.ShowDialog()

        If response = Windows.Forms.DialogResult.OK Then
            ' User chose Print in the dialog box, so print the form.
            PrintForm.PrinterSettings.PrinterName = pd.PrinterSettings.PrinterName
            ' Only the printer name is taken from the dialog; CompatibleModeClientAreaOnly prints
            ' the client area without the window frame.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, in the order left, right, top, bottom: 0.2 inch
        ' left, 0.4 inch top and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim jcount, n, i As Integer
        ' Stores this form and the previous one in the shared f_back and f_exit before moving on
        ' to P6_E.
        f_back = "P6_10b"
        f_exit = "P6_10a"
        ' Writes the same layout as btnNext but has no error handler, so a file error here is not
        ' turned into the message box.
        n = FreeFile()
        FileOpen(n, app_path + "\TELUM_SYS\hhchklist.txt", OpenMode.Output)

        PrintLine(n, "Low income categories:")
        For i = 1 To hh_cat_count

            PrintLine(n, "  " + household_Category(i) + ":" + CStr(hhlowcat_chk(i - 1)))
        Next

        jcount = 0
        For i = 0 To 7
            If chkHHHigh(CShort(i)).CheckState = CheckState.Checked Then
                jcount = jcount + 1
            End If
        Next i


        PrintLine(n, "High income categories:")
        For i = 1 To hh_cat_count

            PrintLine(n, "  " + household_Category(i) + ":" + CStr(hhhighcat_chk(i - 1)))
        Next

        FileClose(n)


        P6_E.Show()

        Me.Close()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' The About box is modal, so this form waits until it closes.
        frmAbout.ShowDialog()
        Return
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the keyword index of the compiled help file at the given keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

    End Sub
    ''' <summary>
    ''' Sets up the form as a step in a sequence that offers only Back, Next and Exit; the handlers
    ''' for OK, Print and Return to main stay wired, but their buttons are hidden.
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
    ''' Restores the checkbox states from hhchklist.txt if the file exists, then labels and shows
    ''' the rows for named categories. Line k of the file goes into str_in(k), starting at 1, and
    ''' str_value(k) holds the trimmed text after that line's first colon.
    ''' </summary>
    Private Sub LoadForm()
        Dim i, n, j, indx As Integer
        Dim str_in(100) As String
        Dim rowtotal, jcount As Integer
        Dim filename As String
        Dim str_value(100) As String

        n = FreeFile()
        filename = app_path + "\TELUM_SYS\hhchklist.txt"

        ' Dir returns an empty string when the file is missing, so on first use the boxes keep
        ' their current states and only the labelling below runs.
        If Dir(filename) <> "" Then
            FileOpen(n, app_path + "\TELUM_SYS\hhchklist.txt", OpenMode.Input)
            jcount = 1
            Do Until EOF(n) = True

                str_in(jcount) = LineInput(n)

                jcount = jcount + 1
            Loop
            FileClose(n)
            rowtotal = jcount

            For i = 1 To rowtotal
                indx = Len(str_in(i))
                j = InStr(str_in(i), ":")
                ' For "  Name:1", InStr finds the colon, Mid takes the rest and Trim leaves "1".
                ' Header lines end in a colon and give an empty string. A line with no colon gives
                ' j = 0, so the whole trimmed line becomes its value.
                str_value(i) = Trim(Mid$(str_in(i), j + 1, indx))
            Next
            For i = 1 To hh_cat_count
                If str_value(i + 1) <> Space(1) Then
                    Select Case Val(str_value(i + 1))
                        Case 0
                            chkHHLow(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Unchecked
                        Case 1
                            chkHHLow(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Checked

                    End Select
                End If

            Next

            ' Each section is a header plus one line per category, and rowtotal is the line count
            ' plus one. With 4 categories the file has 10 lines, rowtotal is 11, and the high
            ' values start at str_value(7) (offset i + 6). Each pair of rowtotal values maps to
            ' one offset. Below 10 the offset is (rowtotal + 1) \ 2. Any rowtotal above 19 leaves
            ' the high checkboxes untouched.
            For i = 1 To hh_cat_count
                If rowtotal = 10 Or rowtotal = 11 Then
                    If str_value(i + 6) <> Space(1) Then
                        Select Case Val(str_value(i + 6))
                            Case 0
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Unchecked
                            Case 1
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Checked

                        End Select
                    End If
                ElseIf rowtotal = 12 Or rowtotal = 13 Then
                    If str_value(i + 7) <> Space(1) Then
                        Select Case Val(str_value(i + 7))
                            Case 0
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Unchecked
                            Case 1
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Checked

                        End Select
                    End If
                ElseIf rowtotal = 14 Or rowtotal = 15 Then
                    If str_value(i + 8) <> Space(1) Then
                        Select Case Val(str_value(i + 8))
                            Case 0
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Unchecked
                            Case 1
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Checked

                        End Select
                    End If
                ElseIf rowtotal = 16 Or rowtotal = 17 Then
                    If str_value(i + 9) <> Space(1) Then
                        Select Case Val(str_value(i + 9))
                            Case 0
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Unchecked
                            Case 1
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Checked

                        End Select
                    End If
                ElseIf rowtotal = 18 Or rowtotal = 19 Then
                    If str_value(i + 10) <> Space(1) Then
                        Select Case Val(str_value(i + 10))
                            Case 0
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Unchecked
                            Case 1
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Checked

                        End Select
                    End If
                ElseIf rowtotal < 10 Then
                    ' For example, 3 categories give 8 lines, so rowtotal is 9 and (9 + 1) \ 2 =
                    ' 5, which reads category 1's high value from str_value(6).
                    If str_value(i + (rowtotal + 1) \ 2) <> Space(1) Then
                        Select Case Val(str_value(i + (rowtotal + 1) \ 2))
                            Case 0
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Unchecked
                            Case 1
                                chkHHHigh(CShort(i - 1)).CheckState = System.Windows.Forms.CheckState.Checked

                        End Select
                    End If
                End If

            Next
        End If


        ' All eight labels are cleared first. Then each named category gets its label text and has
        ' both checkboxes shown, while boxes for unnamed slots keep whatever visibility they
        ' already had.
        For i = 1 To 8
            lblHHCat(CShort(i - 1)).Text = ""
            If Len(household_Category(i)) > 0 Then
                chkHHLow(CShort(i - 1)).Visible = True
                chkHHHigh(CShort(i - 1)).Visible = True
                lblHHCat(CShort(i - 1)).Text = household_Category(i)

            End If
        Next i

        ' This tests whether category 5 has a name, which makes the fifth row (index 4) visible.
        If Len(household_Category(5)) > 0 Then
            Label4.Visible = True
        End If
        ' The prompt states hh_cat_count, while the rows above are shown according to non-empty
        ' names.
        Label3_1.Text = "Which of your " & CStr(hh_cat_count) & " household categories are included in these categories? (Check all that apply.)"

    End Sub

    ''' <summary>
    ''' Every navigation button switches to its _on image while the pointer is over it and back to
    ''' its _off image when the pointer leaves; the handlers below repeat this for each button.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub



End Class
