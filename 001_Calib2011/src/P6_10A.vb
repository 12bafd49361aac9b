''' <summary>
''' Lets the user pick which employment categories to include, using up to eight checkboxes whose
''' captions come from the shared employment_category list. The choices are kept in the shared
''' empcat_chk array and saved to empchklist.txt under app_path\TELUM_SYS. LoadForm reads that file
''' back when the form opens, so earlier choices reappear. Next checks the selection, saves the file
''' and moves on to P6_10B. Exit saves the file without checking the selection, then opens P6_E;
''' Back returns to P6_10 without saving.
''' </summary>
Public Class P6_10A

    Inherits System.Windows.Forms.Form
    Private Sub P6_10A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' Alpha 100 of 255 makes the panel a partly transparent blue over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'set visibilty for buttons
        Call ButtonVisible()

        Call LoadForm()


    End Sub
    Private Sub P6_10A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means any later Show of this form creates a fresh instance, which
        ' runs Load and LoadForm again.
        Me.Dispose()

    End Sub
    Private Sub lblInd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblInd.Click

        P6_11A.Show()
    End Sub

    Private Sub chkEmpCat_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmpCat.CheckStateChanged
        ' chkEmpCat is a control array, and GetIndex turns the sender into its zero-based slot.
        Dim Index As Integer = chkEmpCat.GetIndex(eventSender)

        ' Slot k of empcat_chk matches checkbox k and category k+1. The save routines rely on this
        ' offset.
        empcat_chk(Index) = chkEmpCat(Index).CheckState

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Checked boxes are counted directly, whether or not they are visible.
        Dim empcat_check_count As Integer = 0
        Dim ct, f As Integer

        For ct = 0 To 7
            If chkEmpCat(ct).Checked Then
                empcat_check_count += 1
            End If
        Next ct

        ' At least one category must be checked, but not all of them. With 5 categories, 0 or 5
        ' checked boxes are rejected, while 1 to 4 are accepted.
        If empcat_check_count < 1 Or empcat_check_count = empl_cat_count Then
            MsgBox("You must check off at least one employment category but not all employment categories.", MsgBoxStyle.OkOnly, "Troubleshoot")
            Exit Sub
        End If
        f = FreeFile()

        FileOpen(f, app_path & "\TELUM_SYS\empchklist.txt", OpenMode.Output)

        ' Writes one line per category in the form "  name:value", for example "  Retail:1". The
        ' value comes from empcat_chk(ct - 1), so category 1 is paired with slot 0.
        For ct = 1 To empl_cat_count
            PrintLine(f, "  " & employment_category(ct) & ":" & empcat_chk(ct - 1))
        Next ct


        FileClose(f)


        ' The file is closed before P6_10B is shown, so the next step can read the saved choices.
        P6_10B.Show()

        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_10.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    'print form as document
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The print button is hidden so it does not appear in the printed image of the form, and
        ' it is shown again afterwards whatever the dialog result.
        btnPrint.Visible = False
        Dim dgTemp As New System.Windows.Forms.PrintDialog
        Dim dgResult As System.Windows.Forms.DialogResult = dgTemp.ShowDialog()

        If dgResult = System.Windows.Forms.DialogResult.OK Then

            'Set the printer to use as the selected printer
            PrintForm.PrinterSettings.PrinterName = dgTemp.PrinterSettings.PrinterName

            'Perform the print request
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True


    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, giving 0.2 in on the
        ' left and 0.4 in at the top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' These shared values record this form and its predecessor before the exit screen opens,
        ' presumably so P6_E can route back.
        f_back = "P6_10a"
        f_exit = "P6_10"

        ' Saves the same way as Next, but with no check on how many boxes are ticked.
        Dim ff As Integer = FreeFile()

        FileOpen(ff, app_path & "\TELUM_SYS\empchklist.txt", OpenMode.Output)

        Dim ct As Integer

        For ct = 1 To empl_cat_count

            PrintLine(ff, "  " & employment_category(ct) & ":" & empcat_chk(ct - 1))
        Next ct

        FileClose(ff)

        P6_E.Show()
        Me.Close()

    End Sub


    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub


    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    ''' <summary>
    ''' Restores checkbox states from empchklist.txt if the file exists, then shows and labels one
    ''' checkbox for each non-empty category name. Both arrays start at index 1 and hold 101
    ''' entries.
    ''' </summary>
    Private Sub LoadForm()
        Dim f, ct, i, cLen, ct2 As Integer
        Dim emp_category(100), cEmpCat(100) As String
        Dim [cStr] As Integer, filestr As String
        f = FreeFile()

        filestr = app_path & "\TELUM_SYS\empchklist.txt"

        If Dir(filestr) <> "" Then

            FileOpen(f, app_path & "\TELUM_SYS\empchklist.txt", OpenMode.Input)


            ' Lines are stored from index 1, so file line n lines up with employment_category(n).
            ct = 1

            While Not EOF(f)
                emp_category(ct) = LineInput(f)


                ct = ct + 1
            End While

            FileClose(f)



            For i = 1 To ct
                cLen = Len(emp_category(i))
                'inport constants for empl categories from file empchk list
                [cStr] = InStr(emp_category(i), ":")
                ' Takes the text after the first colon and trims it. For "  Retail:1", InStr
                ' returns 9, and Mid from position 10 gives "1". If a line has no colon, InStr
                ' returns 0 and the whole trimmed line is used.
                cEmpCat(i) = Trim(Mid(emp_category(i), [cStr] + 1, cLen))

            Next i

            ' File line ct2 sets checkbox ct2 - 1, the inverse of the save routines' ct - 1
            ' mapping.
            For ct2 = 1 To empl_cat_count
                If cEmpCat(ct2) <> Space(1) Then
                    ' Only values of 0 or 1 change a box. Any other number, or text that Val reads
                    ' as something else, leaves the box as the designer set it.
                    If Val(cEmpCat(ct2)) = 0 Then
                        chkEmpCat(ct2 - 1).CheckState = System.Windows.Forms.CheckState.Unchecked
                    ElseIf Val(cEmpCat(ct2)) = 1 Then
                        chkEmpCat(ct2 - 1).CheckState = System.Windows.Forms.CheckState.Checked
                    End If


                End If
            Next ct2


        End If

        ' Only boxes whose category name is non-empty are made visible and captioned, and box n-1
        ' gets employment_category(n).
        If Len(employment_category(1)) > 0 Then
            chkEmpCat(0).Visible = True
            chkEmpCat(0).Text = employment_category(1)
        End If
        If Len(employment_category(2)) > 0 Then
            chkEmpCat(1).Visible = True
            chkEmpCat(1).Text = employment_category(2)
        End If
        If Len(employment_category(3)) > 0 Then
            chkEmpCat(2).Visible = True
            chkEmpCat(2).Text = employment_category(3)
        End If
        If Len(employment_category(4)) > 0 Then
            chkEmpCat(3).Visible = True
            chkEmpCat(3).Text = employment_category(4)
        End If
        If Len(employment_category(5)) > 0 Then
            chkEmpCat(4).Visible = True
            chkEmpCat(4).Text = employment_category(5)
        End If
        If Len(employment_category(6)) > 0 Then
            chkEmpCat(5).Visible = True
            chkEmpCat(5).Text = employment_category(6)
        End If
        If Len(employment_category(7)) > 0 Then
            chkEmpCat(6).Visible = True
            chkEmpCat(6).Text = employment_category(7)
        End If
        If Len(employment_category(8)) > 0 Then
            chkEmpCat(7).Visible = True
            chkEmpCat(7).Text = employment_category(8)
        End If


    End Sub

    ''' <summary>
    ''' These hover handlers swap each button's background between its "on" and "off" resource
    ''' images while the mouse is over it.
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
