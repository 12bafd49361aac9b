' A Windows form step that, on Next, rebuilds the run type's forecast output Access database and
' then hands off to P7_30_4. btnNext_Click deletes any existing output file, CreateDB creates a
' new one into mDatabase, and CreateTable builds an EMP and an HH table for every fifth forecast
' year. The category columns of each table come from settings.txt through GetSettingsVars, GetLine
' and ParseCategoriesLine. CreateDB must run before any CreateTable call, and CloseDB ends the use
' of mDatabase before the load functions run. The remaining handlers navigate between forms, print
' the client area and swap button images on hover.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class P7_9
    ''' <summary>
    ''' Set only by CreateDB and used by CreateTable and CloseDB; it stays Nothing if the database
    ''' could not be created.
    ''' </summary>
    Private mDatabase As DAO.Database 'Database object

    Private Sub P7_9_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Load Proper Background Images, Text, & Buttons
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 leaves the panel about 39% opaque, so the background image
        ' shows through.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138) 'make pnlBackground 60% transparent
        ButtonVisible() 'Call subroutine
    End Sub

    'Always Make sure to dispose of the form and release the memory
    Private Sub P7_9_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Dispose after closing frees the form's resources, because every navigation here opens a
        ' new form and closes this one.
        Me.Dispose() 'Make sure to keep this
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Both runtime errors and a False result from either load function end at DBError, which
        ' sends the user back to P7_8_1A.
        On Error GoTo DBError
        Dim yr As Short, last_runidx As Short
        Dim dbTarget$, yrtext$, pf$

        ' run_type_fy gives the index of the last forecast year for this run, which bounds the
        ' year loop below.
        last_runidx = run_type_fy(iFcst_run)
        dbTarget = app_path & "\TELUM_SYS\" & run_type(iFcst_run) & "_FORCST_OUT.mdb"

        ' The old file is deleted first because CreateDB returns without creating anything when
        ' the file already exists.
        If My.Computer.FileSystem.FileExists(dbTarget) Then Kill(dbTarget)

        Call CreateDB()

        ' If CreateDB failed, no tables are built, but the load functions below still run.
        If Not mDatabase Is Nothing Then
            ' Years run in steps of five from the first to the last forecast year; for example,
            ' 2010 to 2030 gives 2010, 2015, 2020, 2025 and 2030, so ten tables.
            For yr = array_Forecast_Years(iFcst_run, 1) To array_Forecast_Years(iFcst_run, last_runidx) Step 5
                pf = run_type(iFcst_run)
                ' Table names take the form EMP_2015_<run type> and HH_2015_<run type>.
                yrtext = "_" & yr & "_" & pf
                CreateTable("EMP" & yrtext, "EMP", yr, pf)
                CreateTable("HH" & yrtext, "HH", yr, pf)
            Next yr
            Call CloseDB()
        End If
        'Load Up the Table
        If Not load_empfcst() Then GoTo DBError
        If Not load_drmfcst() Then GoTo DBError

        ' loop_num is reset to 1 before the next screen opens.
        loop_num = 1
        P7_30_4.Show()
        Me.Close()
        Exit Sub

DBError:
        MsgBox("An error has occurred during your Forecast run. Please press OK to be returned to the screen to rerun your Forecast.", , "TELUM")
        P7_8_1A.Show()
        Me.Close()
    End Sub

    ' Procedure that returns the user back to the model calibration options menu screen
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_8.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close() ' this forces the main projects screen to appear
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hidden during printing so that the button does not appear on the printed image, then
        ' shown again afterwards.
        btnPrint.Visible = False
        'printer settings form
        Dim result As DialogResult
        Dim psdiag As PrintDialog
        psdiag = New PrintDialog
        result = psdiag.ShowDialog()
        If result = DialogResult.OK Then
            ' Only the printer chosen in the dialog is copied to PrintForm; other dialog settings
            ' are not passed on.
            PrintForm.PrinterSettings.PrinterName = psdiag.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, in the order left, right, top, bottom: 0.2 inch on
        ' the left, 0.4 inch on top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    'Terminate program
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The shared f_back and f_exit values are set to this form's name and P7_8 before P7_E is
        ' shown.
        f_back = "P7_9"
        f_exit = "P7_8"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub ButtonVisible()
        'Visible Control of Some Buttons
        btnExit.Visible = True
        ' Print, Return Main and OK stay hidden on this step; only Exit, Back and Next are
        ' offered.
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Function CreateDB()
        On Error GoTo DBError 'Check if there is Error and go to the DBError line level
        ' This path must match the one btnNext_Click deletes, so that the file-exists check below
        ' finds no file and a new database is created.
        Dim dbFileName As String = app_path & "\TELUM_SYS\" & run_type(iFcst_run) & "_FORCST_OUT.mdb"

        ' An existing file is left untouched and mDatabase is not assigned.
        If My.Computer.FileSystem.FileExists(dbFileName) Then Exit Function
        mDatabase = DBDE.CreateDatabase(dbFileName, ";LANGID=0x0409;CP=1252;COUNTRY=0")
        Exit Function

DBError: 'Error Handler Function
        ' On failure the error is only reported, and mDatabase keeps its previous value.
        MsgBox(Err.Number & " " & Err.Description)
        Exit Function
    End Function

    ''' <summary>
    ''' Errors raised in AddFields or AddCategoryFields, which have no handler of their own, land in
    ''' this method's DBError, so the TableDef is never appended.
    ''' </summary>
    Sub CreateTable(ByRef strTableName As String, ByRef strTableType As String, ByRef iYear As Short, ByRef strRunType As String)
        Dim pTable As DAO.TableDef 'Table Object
        Dim pTbD As DAO.TableDef
        On Error GoTo DBError

        'Check if table already exists
        For Each pTbD In mDatabase.TableDefs
            ' A duplicate name is reported and skipped rather than replaced.
            If strTableName = pTbD.Name Then
                MsgBox(strTableName & " already exists in " & mDatabase.Name)
                Exit Sub
            End If
        Next

        ' Call the CreateTableDef method to create a new TableDef object.
        pTable = mDatabase.CreateTableDef(strTableName)

        ' Add the fields for this table type.
        AddFields(pTable, strTableType, iYear, strRunType)

        ' Append the new TableDef to the TableDefs collection.
        mDatabase.TableDefs.Append(pTable)
        Exit Sub

DBError:
        MsgBox(Err.Number & " " & Err.Description)
    End Sub

    Sub AddFields(ByRef pTable As DAO.TableDef, ByRef strTableType As String, ByRef iYear As Short, ByRef strRunType As String)

        ' Zone is always the first column; the category columns follow, then the totals for the
        ' given type.
        AddField(pTable, "Zone", DAO.DataTypeEnum.dbInteger)
        Select Case strTableType
            Case "EMP"
                AddCategoryFields(pTable, "EMP")
                AddField(pTable, "TOT_EMP", DAO.DataTypeEnum.dbDouble)
            Case "HH"
                AddCategoryFields(pTable, "HH")
                AddField(pTable, "Total_HHs", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "Total_Popn", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "TEPR", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "GPQRS", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "AHU", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "TOTAL_AREA", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "Unusable", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "Basic", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "Commercial", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "Residential", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "Usable", DAO.DataTypeEnum.dbDouble)

                AddField(pTable, "Streets", DAO.DataTypeEnum.dbDouble)
                AddField(pTable, "Vacant", DAO.DataTypeEnum.dbDouble)
            ' An unknown type leaves a table with only the Zone field, which is still appended by
            ' CreateTable.
            Case Else
                MsgBox("Unknown table type: " & strTableType)
        End Select

    End Sub

    Sub AddCategoryFields(ByRef pTable As DAO.TableDef, ByRef strType As String)
        Dim categories() As String
        ' If settings.txt is missing, this returns nothing, and the LBound below raises an error
        ' that is caught by CreateTable.
        categories = GetSettingsVars(strType)
        Dim field As String

        Dim i As Short
        For i = LBound(categories) To UBound(categories)
            field = categories(i)
            AddField(pTable, field, DAO.DataTypeEnum.dbDouble)
        Next

        'Add generic category fields to make the number of categories per type equal
        For i = UBound(categories) + 1 To 7
            field = strType & (i + 1)
            AddField(pTable, field, DAO.DataTypeEnum.dbDouble)
        Next
    End Sub

    Sub AddField(ByRef pTable As DAO.TableDef, ByRef strFieldName As String, ByRef intFieldType As Short)
        On Error GoTo DBError
        Dim pField As DAO.Field 'Field Object

        ' Call the CreateField method to create a new Field object.
        pField = pTable.CreateField(strFieldName, intFieldType)

        ' The Recordset requires that this Field be entered in the Table.
        pField.Required = True

        ' Append the Fields collection of the Tables collection.
        pTable.Fields.Append(pField)

        Exit Sub
DBError:
        MsgBox(Err.Number & " " & Err.Description)
    End Sub

    ''' <summary>
    ''' Opens settings.txt again on each call, so each request reads the file from its first line.
    ''' </summary>
    Function GetSettingsVars(ByRef vars As String)

        On Error GoTo ErrHandler
        Dim ff As Integer, i As Short
        Dim line, ErrorString As String

        Dim fso As Scripting.FileSystemObject
        fso = CreateObject("Scripting.FileSystemObject")
        Dim SettingsPath As String
        Dim temp() As String
        Dim categories() As String
        Dim longs() As Integer
        SettingsPath = app_path & "\TELUM_SYS\settings.txt"

        If Not fso.FileExists(SettingsPath) Then
            MsgBox(SettingsPath & " does not exist.")
            Exit Function
        End If

        ff = FreeFile()
        FileOpen(ff, SettingsPath, OpenMode.Input)

        'get category counts
        line = LineInput(ff)



        line = Trim(line)
        temp = Split(line, " ")
        Dim count As Short = 0
        ' There is room for exactly three counts; a fourth value raises an index error and goes to
        ' ErrHandler, as does a value that is not numeric.
        ReDim longs(2)

        For i = LBound(temp) To UBound(temp)
            temp(i) = Trim(temp(i))
            ' Skipping empty tokens lets runs of several spaces between counts be read correctly.
            If temp(i) <> "" Then
                longs(count) = temp(i)
                count = count + 1
            End If
        Next
        If vars = "categoryCounts" Then
            GetSettingsVars = CopyArray(longs)
            FileClose(ff)
            Exit Function
        ElseIf vars = "EMP" Then
            ' GetLine reads forward from the line after the counts, so the heading must come later
            ' in the file.
            line = GetLine(ff, "The employment categories:")
            categories = ParseCategoriesLine(line, longs(1))
        ElseIf vars = "HH" Then
            line = GetLine(ff, "The household categories:")
            categories = ParseCategoriesLine(line, longs(2))
        Else
            MsgBox("Requesting unknown type of information from settings.txt: " & vars)
        End If
        GetSettingsVars = CopyArray(categories)
        FileClose(ff)
        Exit Function
ErrHandler:

        ErrorString = "Error # " & Str(Err.Number) & " was generated by " & Err.Source & Chr(13) & Err.Description
        MsgBox(ErrorString, MsgBoxStyle.OkOnly, "Error")
        If ff <> 0 Then FileClose(ff)
        Exit Function
    End Function

    ''' <summary>
    ''' The count decides the length of the result: extra names are dropped, and missing ones are
    ''' left as empty entries.
    ''' </summary>
    Function ParseCategoriesLine(ByRef line As String, ByRef categoryCount As Integer) As String()
        On Error GoTo ErrHandler
        Dim temp() As String, ErrorString As String
        Dim categories() As String

        If line = "" Then
            MsgBox("No line was passed to ParseCategoriesLine")
        End If
        line = Trim(line)
        ' Only the text between the first and second colons is used as the category list.
        temp = Split(line, ":")

        categories = Split(temp(1), ",")

        ' For example, "The employment categories: A,B,C" with a count of 2 keeps only A and B.
        ReDim Preserve categories(categoryCount - 1)

        ParseCategoriesLine = CopyArray(categories)
        Exit Function
' An empty or colon-less line fails at temp(1) and lands here, so the function returns nothing.
ErrHandler:
        ErrorString = "Error # " & Str(Err.Number) & " was generated by " & Err.Source & Chr(13) & Err.Description
        MsgBox(ErrorString, MsgBoxStyle.OkOnly, "Error")
        Exit Function

    End Function

    ' Reads lines from the open file until one starts with the given heading
    Private Function GetLine(ByRef filenum As Integer, ByRef heading As String) As String
        On Error GoTo ErrHandler
        Dim line, question, msg As String

        While Not EOF(filenum)
            line = LineInput(filenum)
            line = Trim(line)
            ' The heading is matched as a prefix through Like; the headings used contain no Like
            ' wildcard characters.
            question = heading & "*"
            If line Like question Then
                GetLine = line
                Exit Function
            End If
        End While

        'end of file reached, heading not found
        GetLine = ""
        Exit Function
ErrHandler:
        msg = "Error # " & Str(Err.Number) & " was generated by " & Err.Source & Chr(13) & Err.Description
        MsgBox(msg, MsgBoxStyle.OkOnly, "Error")
        Exit Function

    End Function

    Private Sub CloseDB()
        ' Called only after mDatabase was checked to be set; no tables can be added after it runs.
        mDatabase.Close()
    End Sub

    ' Procedures that controls the onscreen visibility of all buttons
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
