' Collects a folder name for keeping the old forecast outputs, creates that folder under
' modForecast.app_path, and then hands control to the P7_8_3 step. Each keystroke in txtDir is
' filtered as it is typed, so only letters, digits, underscore and backspace reach the box.
' btnNext checks the name, creates the folder, makes it the process working directory and records
' the name in oldFcstDir for later steps. The form takes its position, colours and images from
' ModGlobal and the region name from modForecast. Leaving through Exit records modForecast.f_back
' and f_exit before P7_E opens.
Option Strict Off
Option Explicit On 

Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.Geodatabase
Imports Microsoft.Office.Interop

Public Class P7_8_1C
    ''' <summary>
    ''' Changes the process working directory through ChDir, so later file calls that use relative
    ''' paths resolve inside lpPathName.
    ''' </summary>
    Private Function SetCurrentDirectory(ByVal lpPathName As String) As Integer
        ChDir(lpPathName)
    End Function
    Private Declare Function GetCurrentDirectory Lib "kernel32" Alias "GetCurrentDirectoryA" (ByVal nBufferLength As Integer, ByVal lpBuffer As String) As Integer

    ''' <summary>
    ''' Applies the shared window placement and look, then sets which navigation buttons this step
    ''' shows.
    ''' </summary>
    Private Sub P7_8_1C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(ModGlobal.formLocationX, ModGlobal.formLocationY)
        Me.BackColor = ModGlobal.formBackColor
        Me.BackgroundImage = ModGlobal.formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        picTitle.Image = ModGlobal.formTitle
        lblProjectName.Text = modForecast.region_name

        ' An alpha of 100 out of 255 keeps the panel partly see-through over the centred
        ' background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        Call ButtonVisible()
    End Sub

    Private Sub P7_8_1C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it closes.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' An empty name stops here before any disk access. A name that is only spaces cannot reach
        ' this point, because the key filter blocks spaces.
        If txtDir.Text = "" Then
            MsgBox("Please enter a name for the directory folder to contain your old Forecast files.", , "TELUM")
            Exit Sub
        Else
            ' An existing folder is reported as a duplicate name. Any other error raised from here
            ' on jumps to SameName, which shows the actual error text.
            If System.IO.Directory.Exists(modForecast.app_path & "\" & txtDir.Text) Then
                MsgBox("You have already used this name for a folder. Please choose another name.", , "TELUM")
                txtDir.Text = ""
                Exit Sub
            End If
            ' The handler is armed only after the duplicate check, so it covers failures from
            ' MkDir, the directory change and the opening of P7_8_3.
            On Error GoTo SameName
            Dim oldDir As String

            ' With app_path "X" and the name "Run_1", this creates "X\Run_1". A parent folder that
            ' does not exist raises an error, which goes to SameName.
            MkDir(modForecast.app_path & "\" & txtDir.Text)
            'Now set the Forecast folder current directory to the directory you just made so the next step will copy old files there.
            oldDir = modForecast.app_path & "\" & txtDir.Text
            ' The working directory must point at the new folder before P7_8_3 opens, because the
            ' next step copies the old files to the current directory.
            SetCurrentDirectory(oldDir)
            ' Keeps only the bare folder name in oldFcstDir. Other code has to join it to app_path
            ' again to get the full path.
            oldFcstDir = txtDir.Text
            MsgBox("Your previous Baseline forecast outputs will be moved to " & app_path & "\" & oldFcstDir)
            P7_8_3.Show()
            Me.Close()
        End If
        ' Keeps the success path from falling through into the error handler below.
        Exit Sub
SameName:
        MsgBox("The folder could not be created or the next step could not be opened:" & vbCrLf & Err.Description, , "TELUM")
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
            P7_8_1A.Show()
            Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hides the print button during printing so it does not appear in the printed image of the
        ' form, and shows it again afterwards.
        btnPrint.Visible = False
        Dim prntdiag As New PrintDialog
        Dim Answer As DialogResult = prntdiag.ShowDialog

        If Answer = Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = prntdiag.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The margins are in hundredths of an inch: 0.2 inch on the left and 0.4 inch at the top,
        ' with landscape set for the wide form.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            ' Records where P7_E should go back to and which form the user left from, before that
            ' form opens.
            modForecast.f_back = "P7_8_1a"
            modForecast.f_exit = "P7_8_1c"
            P7_E.Show()
            Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the index page of the compiled help file. The file is looked up by relative name,
        ' so the result depends on the current working directory.
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    ''' <summary>
    ''' Only Exit, Back and Next appear on this step. The handlers for OK, Print and Main Menu
    ''' cannot be reached by clicking while those buttons are hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub


#Region "Button Images"

    ''' <summary>
    ''' The paired MouseEnter and MouseLeave handlers swap each button between its "on" and "off"
    ''' image while the pointer is over it.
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

    Private Sub txtDir_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDir.KeyPress

        'Allows letters, numbers and underscore (_) only
        Dim KeyAscii As Short = CType(Asc(e.KeyChar), Short)
        ' The cases reject codes 0 to 7, 9 to 47, 58 to 64, 91 to 94, 96 and anything above 122.
        ' That leaves backspace (8), digits (48 to 57), upper case letters (65 to 90), underscore
        ' (95) and lower case letters (97 to 122). For example, "-" is code 45, falls in 9 to 47
        ' and is refused. Enter is code 13, so it is refused too.
        Select Case KeyAscii
            Case 0 To 7
                MsgBox("Only alphanumeric characters are acceptable in the Folder name." & vbCrLf & "Spaces are not allowed, but underscores (_) may be used.")
                KeyAscii = 0
            Case 9 To 47
                MsgBox("Only alphanumeric characters are acceptable in the Folder name." & vbCrLf & "Spaces are not allowed, but underscores (_) may be used.")
                KeyAscii = 0
            Case 58 To 64
                MsgBox("Only alphanumeric characters are acceptable in the Folder name." & vbCrLf & "Spaces are not allowed, but underscores (_) may be used.")
                KeyAscii = 0
            Case 91 To 94
                MsgBox("Only alphanumeric characters are acceptable in the Folder name." & vbCrLf & "Spaces are not allowed, but underscores (_) may be used.")
                KeyAscii = 0
            Case Is = 96
                MsgBox("Only alphanumeric characters are acceptable in the Folder name." & vbCrLf & "Spaces are not allowed, but underscores (_) may be used.")
                KeyAscii = 0
            Case Is > 122
                MsgBox("Only alphanumeric characters are acceptable in the Folder name." & vbCrLf & "Spaces are not allowed, but underscores (_) may be used.")
                KeyAscii = 0
        End Select
        ' A rejected key becomes Chr(0), and setting Handled stops the text box from inserting it.
        ' An accepted key is written back unchanged.
        e.KeyChar = Chr(KeyAscii)
        If (KeyAscii = 0) Then
            e.Handled = True
        End If

    End Sub

End Class
