' Shows a dialog of up to four growth-rate warnings, built when the form loads from the shared
' values high1_flag/low1_flag/value1 through high4_flag/low4_flag/value4. The Load handler styles
' the form and hides every navigation button except OK and Print. It then builds each warning
' string and packs the non-empty ones into the comment labels in order, so no gap is left between
' them. The Print button hides itself while the client area is captured, and QueryPageSettings
' sets landscape layout with small left and top margins.
Option Explicit On

Imports System.Windows.Forms
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.ArcMap
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.DataSourcesFile
Imports ESRI.ArcGIS.DataSourcesRaster
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.esriGeoDatabase
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.GeoDatabaseUI
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.SpatialAnalyst
Imports ESRI.ArcGIS.Catalog
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.Geoprocessing
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.ConversionTools
Imports ESRI.ArcGIS.DataManagementTools
Imports System.Windows.Forms.DataVisualization.Charting
Public Class P4_30_E

    ''' <summary>
    ''' Runs on each load, and the label text reflects the shared flags and values at that moment,
    ''' so they must hold their final values before the form is shown.
    ''' </summary>
    Private Sub P4_30_E_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'SET FORM POSITION
        Me.Location = New System.Drawing.Point(FormLocationX, FormLocationY)



        'SET COLOR AND TRANPARENCY OF WINDOWS
        Me.BackColor = FormBackColor
        Me.BackgroundImage = FormBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = FormTitle
        Me.lblProjectName.Text = TIPU2011.region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through over the form's background
        ' image.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)


        'SHOW REQUIRED BUTTONS
        Call ButtonVisible()




        ' Comment has upper bound 4, giving slots 0 to 4. Slot 0 is never filled, and slots 1 to 4
        ' match the four checks. Unfilled slots stay Nothing, which VB string comparison treats as
        ' equal to "", so they count as absent below.
        Dim Comment(4) As String
        Dim KnownComments As Integer
        Dim skippedPlaces As Integer

        'set values for employment, population, etc.
        If high1_flag = True Then
            ' A high flag yields text only when its value is zero or more. Because the low check
            ' is an ElseIf, a set high flag with a negative value yields no comment for that slot,
            ' even if the low flag is also set.
            If value1 >= 0 Then
                Comment(1) = "Lag to Current Total Households: Did the households in your region increase at a rate of " & value1 & "% within approximately 5 years? Please confirm your DOPU numbers before proceeding to the next section of TELUM."
            End If
        ElseIf low1_flag = True Then
            If value1 < 0 Then
                ' The value is negated so a fall is printed as a positive rate: value1 = -3.5
                ' reads "decrease at a rate of 3.5%".
                Comment(1) = "Lag to Current Total Households: Did the households in your region decrease at a rate of " & (-value1) & "% within approximately 5 years? Please confirm your DOPU numbers before proceeding to the next section of TELUM."
            End If
        End If

        If high2_flag = True Then
            If value2 >= 0 Then
                Comment(2) = "Lag to Current Total Employment: Did the employment in your region increase at a rate of " & value2 & "% within approximately 5 years? If this is true for the region, continue to the next section. If not, review your DOPU data inputs."
            End If
        ElseIf low2_flag = True Then
            If value2 < 0 Then
                Comment(2) = "Lag to Current Total Employment: Did the employment in your region decrease at a rate of " & (-value2) & "% within approximately 5 years? If this is true for the region, continue to the next section. If not, review your DOPU data inputs."
            End If
        End If

        ' Slots 3 and 4 word the check as an expectation about a forecast rather than a past
        ' change, but the sign rules are the same as for slots 1 and 2.
        If high3_flag = True Then
            If value3 >= 0 Then
                Comment(3) = "Total Population to First Population Forecast: Do you expect the region's population to increase at a rate of " & value3 & "% within approximately 5 years? If this is true for the region, continue to the next section. If not, review your DOPU data inputs."
            End If
        ElseIf low3_flag = True Then
            If value3 < 0 Then
                Comment(3) = "Total Population to First Population Forecast: Do you expect the region's population to decrease at a rate of " & (-value3) & "% within approximately 5 years? If this is true for the region, continue to the next section. If not, review your DOPU data inputs."
            End If
        End If

        If high4_flag = True Then
            If value4 >= 0 Then
                Comment(4) = "Total Employment to First Employment Forecast: Do you expect the region's employment to increase at a rate of " & value4 & "% within approximately 5 years? If this is true for the region, continue to the next section. If not, review your DOPU data inputs."
            End If
        ElseIf low4_flag = True Then
            If value4 < 0 Then
                Comment(4) = "Total Employment to First Employment Forecast: Do you expect the region's employment to decrease at a rate of " & (-value4) & "% within approximately 5 years? If this is true for the region, continue to the next section. If not, review your DOPU data inputs."
            End If
        End If


        KnownComments = 0
        If Comment(1) <> "" Then KnownComments = KnownComments + 1
        If Comment(2) <> "" Then KnownComments = KnownComments + 1
        If Comment(3) <> "" Then KnownComments = KnownComments + 1
        If Comment(4) <> "" Then KnownComments = KnownComments + 1

        skippedPlaces = 0

        ' k runs 0 to 3, so Comment(k + 1) covers slots 1 to 4. Each comment fills the next free
        ' label, at the number of comments already placed.
        For k As Integer = 0 To 3
            ' Example: if only Comment(2) and Comment(4) are set, k = 1 puts Comment(2) in
            ' lblComm_0 and k = 3 puts Comment(4) in lblComm_1. lblComm_2 and lblComm_4 keep
            ' whatever text they already had.
            If Comment(k + 1) <> "" Then
                If skippedPlaces = 0 Then
                    lblComm_0.Text = Comment(k + 1)
                ElseIf skippedPlaces = 1 Then
                    lblComm_1.Text = Comment(k + 1)
                ElseIf skippedPlaces = 2 Then
                    lblComm_2.Text = Comment(k + 1)
                ElseIf skippedPlaces = 3 Then
                    ' The fourth placed comment goes to lblComm_4, and this branch runs only when
                    ' all four slots hold text.
                    lblComm_4.Text = Comment(k + 1)
                End If
                skippedPlaces = skippedPlaces + 1
            End If
        Next

    End Sub

    Private Sub P4_30_E_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close releases the form's controls and images as soon as it is dismissed.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK is one of only two buttons that ButtonVisible leaves visible, so this is the usual
        ' way to leave the dialog.
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden before printing so it does not appear in the captured client area.
        ' It is shown again afterwards whether or not the user confirmed the dialog.
        btnPrint.Visible = False
        Dim PrintDialog1 As New PrintDialog
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            ' Only the printer name chosen in the dialog is carried over to PrintForm.
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly captures just the client area, leaving out the title
            ' bar and borders.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 20 gives 0.2 in at the left and 40 gives 0.4 in at
        ' the top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' Landscape is applied to every page PrintForm asks about, since the handler sets it
        ' unconditionally.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' ShowDialog keeps this form blocked until the About box is closed.
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, looking up "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Only Print and OK are shown. Exit, Back, Next and Return to Main stay hidden, and hidden
    ''' controls receive no clicks or hover events, so their handlers cannot fire while this layout
    ''' holds.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each MouseEnter/MouseLeave pair swaps a button between its on and off images from the
        ' project resources, giving a hover highlight.
        btnOK.BackgroundImage = My.Resources.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        ' Exit keeps its hover images wired up even though ButtonVisible leaves it hidden on this
        ' form.
        btnExit.BackgroundImage = My.Resources.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.Resources.exit_off
    End Sub
End Class
