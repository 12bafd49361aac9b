' Collects the sixteen impedance values of a bottom 4x4 grid of text boxes as one step in a chain
' of wizard-style forms. On load the boxes are filled from the shared array bottom4x4_imped. Next
' validates each box in index order, writes accepted values back to that array and a formatted
' copy to compare_bottom4x4_imped, then opens P5_30_8; Back opens P5_30_6 instead. Each box goes
' through DoubleToInteger when it loses focus and again in the Next handler, so the checks see
' converted text. Position, colors and images come from shared form-level settings.
Option Strict Off
Option Explicit On

Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.ArcCatalogUI
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.DataSourcesFile
Imports ESRI.ArcGIS.ArcCatalog
Imports ESRI.ArcGIS.DataSourcesGDB
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.ConversionTools
Imports ESRI.ArcGIS.esriSystem.IVariantArray
Imports ESRI.ArcGIS.Version
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.IO

Public Class P5_30_7

    Private Sub P5_30_7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Position, colors and images are read from shared settings so this form matches the other
        ' forms that use them.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel partly transparent over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        '*********************************************************************************************
        ' Check button visibility during form load event. To see the private void ButtonVisible() 
        '*********************************************************************************************
        Call ButtonVisible()

        ' Indexes 0 to 15 cover the sixteen boxes. A stored empty string leaves the box's current
        ' text in place, so only values saved earlier overwrite it.
        For i = 0 To 15 Step 1
            If bottom4x4_imped(i) <> "" Then
                txtBottom4x4(i).Text = bottom4x4_imped(i)
            End If
        Next i

        '*********************************************************************************************
        ' Highlights the text in the textbox once the control has focus.
        '*********************************************************************************************
        txtBottom4x4(0).SelectionStart = 0
        txtBottom4x4(0).SelectionLength = Len(txtBottom4x4(0).Text)

    End Sub

    Private Sub P5_30_7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Disposing on close means the next use of this form's default instance creates a fresh
        ' form and runs Load again.
        Dispose()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Only closes the form and saves nothing.
        Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim result As DialogResult
        Dim i As Integer
        '*********************************************************************************************
        ' Checking for input validity
        '*********************************************************************************************


        For i = 0 To 15 Step 1

            ' Boxes are checked in order and the first failure exits. Boxes before it have already
            ' been written to bottom4x4_imped, while later ones keep their old stored values.
            If IsNumeric(txtBottom4x4(i).Text) Then
                txtBottom4x4(i).Text = DoubleToInteger(txtBottom4x4(i).Text)
                ' Any converted value below 1, such as 0 or -3, is rejected with an error.
                If CDbl(txtBottom4x4(i).Text) <= 0 Or CDbl(txtBottom4x4(i).Text) < 1 Then
                    'Warning message will be displayed when user enter a negative value or zero
                    MessageBox.Show("The impedance value MUST be an integer greater than 'zero'", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' Focus and SelectAll put the cursor on the failing box with its text
                    ' selected, so it can be retyped at once.
                    txtBottom4x4(i).Focus()
                    txtBottom4x4(i).SelectAll()
                    Exit Sub
                ElseIf CDbl(txtBottom4x4(i).Text) = 1 Then
                    'Warning message will be displayed when user enter a value equal to 1
                    result = MessageBox.Show("Warning: The entered impedance value is equal to 1. This is " & _
                                             "unusually small value. It is suggested that you review the impedance" & _
                                             " file for your region and confirm this is correct value " & _
                                             "before proceeding." & vbCrLf & vbCrLf & _
                                             "Would you like to change the impedance " & _
                                             "value you just entered?" & vbCr & _
                                             "(Click 'Yes' to change the value, or 'No' to proceed without changes).", _
                                             strAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

                    ' Yes sends the user back to that box. No falls through, so the value 1 is
                    ' accepted and stored like any other.
                    If result = DialogResult.Yes Then
                        txtBottom4x4(i).Focus()
                        txtBottom4x4(i).SelectAll()
                        Exit Sub
                    ElseIf result = DialogResult.No Then
                    End If
                End If

            Else
                'Warning message will be displayed when user enter an invalid data type
                MessageBox.Show("Please enter a integer value", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Non-numeric text such as "abc", or an empty box, ends up here.
                txtBottom4x4(i).Focus()
                txtBottom4x4(i).SelectAll()

                Exit Sub
            End If

            ' Reached only for values of 1 or more, and for 1 only after the user chose No.
            bottom4x4_imped(i) = txtBottom4x4(i).Text

        Next i

        ' Runs only after all sixteen boxes passed. It fills compare_bottom4x4_imped with the same
        ' values formatted by the pattern "##0.##0".
        For i = 0 To 15
            compare_bottom4x4_imped(i) = Format((txtBottom4x4(i).Text), "##0.##0")

        Next i

        ' The next form is shown before this one closes; closing then disposes this instance
        ' through the FormClosed handler.
        P5_30_8.Show()
        Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        ' Goes back to previous screen
        P5_30_6.Show()
        ' Going back neither validates nor saves the current entries.
        Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        ' Move to main page
        Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The Print button is hidden while the client area is captured so it does not appear on
        ' the printout. It is shown again afterwards whether or not printing happened.
        btnPrint.Visible = False

        Dim printDialog As New PrintDialog
        Dim result As DialogResult = printDialog.ShowDialog()

        If result = DialogResult.OK Then
            ' Only the chosen printer name is copied from the dialog; other choices made there are
            ' not passed on.
            PrintForm.PrinterSettings.PrinterName = printDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True

    End Sub

    ''' <summary>
    ''' Margins are in hundredths of an inch: 0.2 inch on the left, 0.4 inch at the top and none on
    ''' the right or bottom, with the page in landscape.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Printer Settings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnExit.Click

        ' Records this form's name and the previous form's name in the shared fields f_back and
        ' f_exit before P5_E is shown.
        f_back = "p5_30_7"
        f_exit = "p5_30_6"

        P5_E.Show()
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' Shown modally, so this form waits until the About box is closed.
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

    End Sub

    Private Sub txtBottom4x4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBottom4x4.Leave
        ' GetIndex maps the sender back to its position in the control array, so one handler
        ' serves all sixteen boxes.
        Dim Index As Short = Me.txtBottom4x4.GetIndex(eventSender)

        ' Clicking Next moves focus and so runs this before the click is checked. Pressing Enter
        ' (btnNext is the AcceptButton) does not leave the current cell, so btnNext_Click applies
        ' the same conversion before checking.
        txtBottom4x4(Index).Text = DoubleToInteger(txtBottom4x4(Index).Text)

    End Sub

    '*********************************************************************************************
    ' Check button visibility overview,Form Level 5
    '*********************************************************************************************
    Private Sub ButtonVisible()
        ' Only Exit, Back and Next are visible at this step; Print, Main menu and OK stay hidden.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    '*********************************************************************************************
    ' Change Button Background image support a highlighted mouse hover event
    '*********************************************************************************************
#Region "Change Button Background image support a highlighted mouse hover event"

    ''' <summary>
    ''' Each button swaps to its _on image while the pointer is over it and back to its _off image
    ''' when the pointer leaves.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter

        btnOK.BackgroundImage = My.Resources.ok_on

    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave

        btnOK.BackgroundImage = My.Resources.ok_off

    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter

        btnNext.BackgroundImage = My.Resources.next_on

    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave

        btnNext.BackgroundImage = My.Resources.next_off

    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter

        btnBack.BackgroundImage = My.Resources.back_on

    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave

        btnBack.BackgroundImage = My.Resources.back_off

    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter

        btnReturnMain.BackgroundImage = My.Resources.main_menu_on

    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave

        btnReturnMain.BackgroundImage = My.Resources.main_menu_off

    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter

        btnPrint.BackgroundImage = My.Resources.print_screen_on

    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave

        btnPrint.BackgroundImage = My.Resources.print_screen_off

    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter

        btnExit.BackgroundImage = My.Resources.exit_on

    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave

        btnExit.BackgroundImage = My.Resources.exit_off

    End Sub

#End Region

End Class
