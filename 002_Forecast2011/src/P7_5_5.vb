' Shows, for the forecast year held in lblYear, the zone constraints of four constraint types,
' each in its own grid (dgv0 to dgv3). Form_LoadData reads the rows from an Access database
' through an ADO recordset into a DataTable bound to each grid. Load applies shared appearance
' settings and button visibility, but it does not load data, so lblYear must hold a year before
' Form_LoadData runs. Next, Back and Exit store a code in the shared TELUMFORMReturnValue before
' closing (4, 2 and 1), while OK and Return to Main close without setting it.
#Region " Imports ... "
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks

Imports ADODB

Imports System.Data
Imports System.Data.OleDb
#End Region

Public Class P7_5_5

#Region " General Declarations ... "

#End Region

#Region " Form Load ... "

    Private Sub P7_5_5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set the location of the form...
        Me.Location = New Point(formLocationX, formLocationY)

        'Set Colors...
        BackColor = formBackColor

        'Set background...
        BackgroundImage = formBackground
        BackgroundImageLayout = ImageLayout.Center

        'Set title...
        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' Alpha 100 out of 255 makes the panel partly transparent, so the form background shows
        ' through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Leaves only Exit, Back and Next visible; Print, OK and Return to Main start hidden.
        Call ButtonVisible()

        ' Gives the grids black text whatever the shared form colors are.
        dgv0.DefaultCellStyle.ForeColor = Color.Black
        dgv1.DefaultCellStyle.ForeColor = Color.Black
        dgv2.DefaultCellStyle.ForeColor = Color.Black
        dgv3.DefaultCellStyle.ForeColor = Color.Black
    End Sub

    Private Sub P7_5_5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form as soon as it closes, so its controls and bound tables are released
        ' with it.
        Dispose()
    End Sub

#End Region

#Region " Move Forms ... "

    ''' <summary>
    ''' Closes without writing TELUMFORMReturnValue, so it keeps whatever value it last held.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The value left in TELUMFORMReturnValue after closing is how this form reports which
        ' button ended it.
        TELUMFORMReturnValue = 4

        Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        TELUMFORMReturnValue = 2

        Close()
    End Sub

    ''' <summary>
    ''' Like OK, this closes without changing TELUMFORMReturnValue.
    ''' </summary>
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Close()
    End Sub

#End Region

#Region " Print "

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Hidden so the button does not appear in the printed image of the form; it is shown again
        ' whether the dialog was accepted or cancelled.
        btnPrint.Visible = False

        Dim new_prnDialog As New PrintDialog
        Dim result As DialogResult

        result = new_prnDialog.ShowDialog()

        ' Cancelling the dialog prints nothing. Only the chosen printer name is carried over, so
        ' the margins and landscape set in PrintForm_QueryPageSettings still apply.
        If result = DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = new_prnDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, in the order left, right, top, bottom, so the page
        ' gets 0.2 inch on the left, 0.4 inch on top and none elsewhere.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

#End Region

#Region " Exit Forms ... "

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Exit reports 1, unlike Back (2) and Next (4).
        TELUMFORMReturnValue = 1

        Close()
    End Sub

#End Region

#Region " Telum Menu ... "

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Shown modally, so this form waits until the About box is closed.
        Call frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Call Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

#End Region

#Region " Error handling "


#End Region

#Region " Button Visible ... "

    ''' <summary>
    ''' Because btnPrint is hidden here and nothing in this class shows it, the print handler can
    ''' only run if other code makes the button visible.
    ''' </summary>
    Private Sub ButtonVisible()
        'Initialize form buttons
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

#End Region

#Region " Load Report ... "

    ''' <summary>
    ''' Public and not called from Load. It turns the year in lblYear into a period index, then for
    ''' each constraint type picks a query from the two ifConstraint flags and binds the result to
    ''' that type's grid. Each call appends another count to the grid labels.
    ''' </summary>
    Public Sub Form_LoadData()
        Dim Length As Short
        Dim sSQL As String
        Dim KK As Integer
        Dim CountLen As Short
        Dim ifExit As Boolean
        sSQL = ""

        'Year Check
        CountLen = Int(curr_year)
        ' Length is the step between forecast periods. Example: curr_year 2010, lag_year 2005
        ' gives Length 5, and lblYear 2020 gives CountLen (2020 - 2010) / 5 = 2. A year that is
        ' not a whole step away is rounded to the nearest whole number when stored in the Short.
        ' If curr_year equals lag_year, Length is 0 and the division fails.
        Length = CountLen - Int(lag_year)
        CountLen = (Int(lblYear.Text) - CountLen) / Length

        'Where's The constraints
        'Print the constraint according the type
        For KK = 0 To 3
            ifExit = False
            ' Flag 1 admits Employees rows and flag 2 admits Households rows. When both are set,
            ' no emphh filter is applied; when neither is set, the type is skipped, so its grid
            ' and label keep their previous contents.
            If (ifConstraint(KK + 1, (CountLen), 1) And ifConstraint(KK + 1, (CountLen), 2)) = True Then
                ' The year is spliced into the query directly from lblYear.Text, so that text must
                ' be a plain number.
                sSQL = "select [year], [contype], [emphh], [zone], [type], [typename], [value], [id] from [const] where [contype] = " & (KK + 1) & " and [year] = " & lblYear.Text & " order by [year], [emphh], [zone]"
            ElseIf ifConstraint(KK + 1, (CountLen), 1) = True Then
                sSQL = "select [year], [contype], [emphh], [zone], [type], [typename], [value], [id] from [const] where [contype] = " & (KK + 1) & " and [year] = " & lblYear.Text & " and [emphh] = '" & "Employees" & "' order by [year], [emphh], [zone]"
            ElseIf ifConstraint(KK + 1, (CountLen), 2) = True Then
                sSQL = "select [year], [contype], [emphh], [zone], [type], [typename], [value], [id] from [const] where [contype] = " & (KK + 1) & " and [year] = " & lblYear.Text & " and [emphh] = '" & "Households" & "' order by [year], [emphh], [zone]"
            Else
                ifExit = True
            End If

            If ifExit = False Then
                '//connection string
                Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= " & app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb;"
                Dim myconnection As New ADODB.Connection() '//create ADO connection
                Dim rs_xl As New Recordset
                Dim da As New OleDbDataAdapter '//make a new data adapter

                Dim myTable As New DataTable  '//to add values

                ' Each constraint type opens its own connection, and it is closed at the end of
                ' the same iteration.
                myconnection.Open(connectionString) '//open connection

                '//move the records
                rs_xl.Open(sSQL, myconnection)

                ' Fill copies the ADO recordset's rows into myTable. The columns follow the select
                ' order, so indices 0 to 7 are year, contype, emphh, zone, type, typename, value
                ' and id, which is what the grid setup below relies on.
                da.Fill(myTable, rs_xl)

                If KK = 0 Then
                    With dgv0
                        ' contype, type and id are hidden. The column headed "Type" shows typename
                        ' (index 5), not the numeric type.
                        .DataSource = myTable
                        .Columns(0).Width = 50
                        .Columns(0).HeaderText = "Year"
                        .Columns(1).Visible = False

                        .Columns(2).Width = 85
                        .Columns(2).HeaderText = "EMP/HH"
                        .Columns(3).Width = 50
                        .Columns(3).HeaderText = "Zone"

                        .Columns(4).Visible = False

                        .Columns(5).Width = 50
                        .Columns(5).HeaderText = "Type"
                        .Columns(6).Width = 83
                        .Columns(6).HeaderText = "Value"
                        .Columns(7).Visible = False
                    End With

                    ' Zero and one both take the singular word, e.g. "(0 Constraint)" and "(1
                    ' Constraint)", but "(3 Constraints)".
                    If myTable.Rows.Count = 1 Or myTable.Rows.Count = 0 Then
                        Label1.Text = Label1.Text + " (" + CStr(myTable.Rows.Count) + " Constraint)"
                    Else
                        Label1.Text = Label1.Text + " (" + CStr(myTable.Rows.Count) + " Constraints)"
                    End If
                End If

                If KK = 1 Then
                    With dgv1
                        .DataSource = myTable
                        .Columns(0).Width = 50
                        .Columns(0).HeaderText = "Year"
                        .Columns(1).Visible = False

                        .Columns(2).Width = 85
                        .Columns(2).HeaderText = "EMP/HH"
                        .Columns(3).Width = 50
                        .Columns(3).HeaderText = "Zone"


                        .Columns(4).Visible = False


                        .Columns(5).Width = 50
                        .Columns(5).HeaderText = "Type"
                        .Columns(6).Width = 83
                        .Columns(6).HeaderText = "Value"
                        .Columns(7).Visible = False

                        ' Unlike the other three grids, the second grid also hides typename,
                        ' leaving only year, EMP/HH, zone and value visible.
                        .Columns(5).Visible = False
                    End With

                    If myTable.Rows.Count = 1 Or myTable.Rows.Count = 0 Then
                        Label2.Text = Label2.Text + " (" + CStr(myTable.Rows.Count) + " Constraint)"
                    Else
                        Label2.Text = Label2.Text + " (" + CStr(myTable.Rows.Count) + " Constraints)"
                    End If
                End If

                If KK = 2 Then
                    With dgv2
                        .DataSource = myTable
                        .Columns(0).Width = 50
                        .Columns(0).HeaderText = "Year"
                        .Columns(1).Visible = False

                        .Columns(2).Width = 85
                        .Columns(2).HeaderText = "EMP/HH"
                        .Columns(3).Width = 50
                        .Columns(3).HeaderText = "Zone"

                        .Columns(4).Visible = False

                        .Columns(5).Width = 50
                        .Columns(5).HeaderText = "Type"
                        .Columns(6).Width = 83
                        .Columns(6).HeaderText = "Value"
                        .Columns(7).Visible = False
                    End With

                    If myTable.Rows.Count = 1 Or myTable.Rows.Count = 0 Then
                        ' The third grid's count goes to Label4; Label3 is not touched by this
                        ' method.
                        Label4.Text = Label4.Text + " (" + CStr(myTable.Rows.Count) + " Constraint)"
                    Else
                        Label4.Text = Label4.Text + " (" + CStr(myTable.Rows.Count) + " Constraints)"
                    End If
                End If

                If KK = 3 Then
                    With dgv3
                        .DataSource = myTable
                        .Columns(0).Width = 50
                        .Columns(0).HeaderText = "Year"
                        .Columns(1).Visible = False

                        'Emp or HH
                        .Columns(2).Width = 85
                        .Columns(2).HeaderText = "EMP/HH"
                        .Columns(3).Width = 50
                        .Columns(3).HeaderText = "Zone"
                        .Columns(4).Visible = False

                        .Columns(5).Width = 50
                        .Columns(5).HeaderText = "Type"
                        .Columns(6).Width = 83
                        .Columns(6).HeaderText = "Value"
                        .Columns(7).Visible = False
                    End With

                    If myTable.Rows.Count = 1 Or myTable.Rows.Count = 0 Then
                        Label5.Text = Label5.Text + " (" + CStr(myTable.Rows.Count) + " Constraint)"
                    Else
                        Label5.Text = Label5.Text + " (" + CStr(myTable.Rows.Count) + " Constraints)"
                    End If
                End If

                ' The recordset is closed before the connection it was opened on.
                rs_xl.Close()
                myconnection.Close()
            End If
        Next


    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button has a pair of hover handlers that swap between its "on" and "off" images
        ' from the project resources.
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
        ' Exit follows the same on/off image swap as the other buttons.
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

#End Region

End Class
