' A progress form that, when loaded, takes the shared ModGlobal colour and background, names the
' category that modCalib.calib_processing points at, and starts Timer1. Closing the form disposes
' it.
Option Strict Off
Option Explicit On
Friend Class Processing
  Inherits System.Windows.Forms.Form

    Private Sub Processing_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        
        Me.BackColor = ModGlobal.formBackColor
        Me.BackgroundImage = ModGlobal.formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        Me.WindowState = FormWindowState.Normal

        ' Steps 1 to 8 map straight to employment_category at the same index. Steps 9 to 16 map to
        ' household_Category at the step minus 8, so a step of 11 gives household_Category(3). Any
        ' other value matches no case and leaves the label text as designed.
        Select Case modCalib.calib_processing
            Case 1
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(1)
            Case 2
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(2)
            Case 3
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(3)
            Case 4
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(4)
            Case 5
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(5)
            Case 6
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(6)
            Case 7
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(7)
            Case 8
                Me.lblMarquee.Text = "Processing Employment Category: " & modCalib.employment_category(8)
            Case 9
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(1)
            Case 10
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(2)
            Case 11
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(3)
            Case 12
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(4)
            Case 13
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(5)
            Case 14
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(6)
            Case 15
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(7)
            Case 16
                Me.lblMarquee.Text = "Processing Household Category: " & modCalib.household_Category(8)
        End Select

        ' The timer is enabled only after the label is set, so the category name is already in
        ' place before any tick runs.
        Me.Timer1.Enabled = True
    End Sub

    Private Sub Processing_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it closes, so this instance is not reused after
        ' closing.
        Me.Dispose()
    End Sub
End Class
