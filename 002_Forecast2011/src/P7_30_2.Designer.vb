<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_30_2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P7_30_2))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._txtReport_0 = New System.Windows.Forms.TextBox
        Me._txtReport_4 = New System.Windows.Forms.TextBox
        Me._txtReport_1 = New System.Windows.Forms.TextBox
        Me._txtReport_3 = New System.Windows.Forms.TextBox
        Me._txtReport_2 = New System.Windows.Forms.TextBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.List2 = New System.Windows.Forms.ListBox
        Me.lblForcstPd = New System.Windows.Forms.Label
        Me._Label3_18 = New System.Windows.Forms.Label
        Me._Label3_14 = New System.Windows.Forms.Label
        Me._Label3_13 = New System.Windows.Forms.Label
        Me._Label3_4 = New System.Windows.Forms.Label
        Me._Label3_5 = New System.Windows.Forms.Label
        Me._Label3_11 = New System.Windows.Forms.Label
        Me._Label3_10 = New System.Windows.Forms.Label
        Me._Label3_9 = New System.Windows.Forms.Label
        Me._Label3_50 = New System.Windows.Forms.Label
        Me._Label3_7 = New System.Windows.Forms.Label
        Me._Label3_6 = New System.Windows.Forms.Label
        Me._Label3_40 = New System.Windows.Forms.Label
        Me._Label3_23 = New System.Windows.Forms.Label
        Me._Label3_2 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAbout = New System.Windows.Forms.LinkLabel
        Me.lblHelp = New System.Windows.Forms.LinkLabel
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnReturnMain = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picTitle = New System.Windows.Forms.PictureBox
        Me.Label5 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txtReport = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Frame1)
        Me.pnlBackground.Controls.Add(Me.Label4)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me._txtReport_0)
        Me.Frame1.Controls.Add(Me._txtReport_4)
        Me.Frame1.Controls.Add(Me._txtReport_1)
        Me.Frame1.Controls.Add(Me._txtReport_3)
        Me.Frame1.Controls.Add(Me._txtReport_2)
        Me.Frame1.Controls.Add(Me.List1)
        Me.Frame1.Controls.Add(Me.List2)
        Me.Frame1.Controls.Add(Me.lblForcstPd)
        Me.Frame1.Controls.Add(Me._Label3_18)
        Me.Frame1.Controls.Add(Me._Label3_14)
        Me.Frame1.Controls.Add(Me._Label3_13)
        Me.Frame1.Controls.Add(Me._Label3_4)
        Me.Frame1.Controls.Add(Me._Label3_5)
        Me.Frame1.Controls.Add(Me._Label3_11)
        Me.Frame1.Controls.Add(Me._Label3_10)
        Me.Frame1.Controls.Add(Me._Label3_9)
        Me.Frame1.Controls.Add(Me._Label3_50)
        Me.Frame1.Controls.Add(Me._Label3_7)
        Me.Frame1.Controls.Add(Me._Label3_6)
        Me.Frame1.Controls.Add(Me._Label3_40)
        Me.Frame1.Controls.Add(Me._Label3_23)
        Me.Frame1.Controls.Add(Me._Label3_2)
        Me.Frame1.Controls.Add(Me._Label3_1)
        Me.Frame1.Controls.Add(Me._Label3_0)
        Me.Frame1.Controls.Add(Me._Label3_3)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(98, 64)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(793, 482)
        Me.Frame1.TabIndex = 9
        Me.Frame1.Text = "The percent change observed for DOPU variables between two time periods."
        '
        '_txtReport_0
        '
        Me._txtReport_0.AcceptsReturn = True
        Me._txtReport_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_0, CType(0, Short))
        Me._txtReport_0.Location = New System.Drawing.Point(633, 81)
        Me._txtReport_0.MaxLength = 6
        Me._txtReport_0.Name = "_txtReport_0"
        Me._txtReport_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_0.Size = New System.Drawing.Size(81, 22)
        Me._txtReport_0.TabIndex = 20
        Me._txtReport_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtReport_4
        '
        Me._txtReport_4.AcceptsReturn = True
        Me._txtReport_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_4, CType(4, Short))
        Me._txtReport_4.Location = New System.Drawing.Point(633, 325)
        Me._txtReport_4.MaxLength = 6
        Me._txtReport_4.Name = "_txtReport_4"
        Me._txtReport_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_4.Size = New System.Drawing.Size(81, 22)
        Me._txtReport_4.TabIndex = 33
        Me._txtReport_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtReport_1
        '
        Me._txtReport_1.AcceptsReturn = True
        Me._txtReport_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_1, CType(1, Short))
        Me._txtReport_1.Location = New System.Drawing.Point(633, 104)
        Me._txtReport_1.MaxLength = 6
        Me._txtReport_1.Name = "_txtReport_1"
        Me._txtReport_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_1.Size = New System.Drawing.Size(81, 22)
        Me._txtReport_1.TabIndex = 19
        Me._txtReport_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtReport_3
        '
        Me._txtReport_3.AcceptsReturn = True
        Me._txtReport_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_3, CType(3, Short))
        Me._txtReport_3.Location = New System.Drawing.Point(633, 301)
        Me._txtReport_3.MaxLength = 6
        Me._txtReport_3.Name = "_txtReport_3"
        Me._txtReport_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_3.Size = New System.Drawing.Size(81, 22)
        Me._txtReport_3.TabIndex = 32
        Me._txtReport_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtReport_2
        '
        Me._txtReport_2.AcceptsReturn = True
        Me._txtReport_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_2, CType(2, Short))
        Me._txtReport_2.Location = New System.Drawing.Point(633, 127)
        Me._txtReport_2.MaxLength = 6
        Me._txtReport_2.Name = "_txtReport_2"
        Me._txtReport_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_2.Size = New System.Drawing.Size(81, 22)
        Me._txtReport_2.TabIndex = 18
        Me._txtReport_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 16
        Me.List1.Location = New System.Drawing.Point(35, 402)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(726, 68)
        Me.List1.TabIndex = 28
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.SystemColors.Window
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2.ItemHeight = 16
        Me.List2.Location = New System.Drawing.Point(35, 194)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(726, 68)
        Me.List2.TabIndex = 12
        '
        'lblForcstPd
        '
        Me.lblForcstPd.AutoSize = True
        Me.lblForcstPd.BackColor = System.Drawing.Color.Transparent
        Me.lblForcstPd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForcstPd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForcstPd.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForcstPd.ForeColor = System.Drawing.Color.White
        Me.lblForcstPd.Location = New System.Drawing.Point(275, 8)
        Me.lblForcstPd.Name = "lblForcstPd"
        Me.lblForcstPd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForcstPd.Size = New System.Drawing.Size(66, 26)
        Me.lblForcstPd.TabIndex = 31
        Me.lblForcstPd.Text = "NULL"
        Me.lblForcstPd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_18
        '
        Me._Label3_18.AutoSize = True
        Me._Label3_18.BackColor = System.Drawing.Color.Transparent
        Me._Label3_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_18.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_18, CType(18, Short))
        Me._Label3_18.Location = New System.Drawing.Point(32, 8)
        Me._Label3_18.Name = "_Label3_18"
        Me._Label3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_18.Size = New System.Drawing.Size(237, 24)
        Me._Label3_18.TabIndex = 30
        Me._Label3_18.Text = "Forecast Time Periods"
        Me._Label3_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_14
        '
        Me._Label3_14.AutoSize = True
        Me._Label3_14.BackColor = System.Drawing.Color.Transparent
        Me._Label3_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_14.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_14, CType(14, Short))
        Me._Label3_14.Location = New System.Drawing.Point(720, 302)
        Me._Label3_14.Name = "_Label3_14"
        Me._Label3_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_14.Size = New System.Drawing.Size(25, 19)
        Me._Label3_14.TabIndex = 29
        Me._Label3_14.Text = "%"
        '
        '_Label3_13
        '
        Me._Label3_13.AutoSize = True
        Me._Label3_13.BackColor = System.Drawing.Color.Transparent
        Me._Label3_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_13.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_13, CType(13, Short))
        Me._Label3_13.Location = New System.Drawing.Point(32, 374)
        Me._Label3_13.Name = "_Label3_13"
        Me._Label3_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_13.Size = New System.Drawing.Size(405, 19)
        Me._Label3_13.TabIndex = 27
        Me._Label3_13.Text = "Comments for Computations Appearing in Red Type"
        '
        '_Label3_4
        '
        Me._Label3_4.AutoSize = True
        Me._Label3_4.BackColor = System.Drawing.Color.Transparent
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_4, CType(4, Short))
        Me._Label3_4.Location = New System.Drawing.Point(33, 302)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(379, 19)
        Me._Label3_4.TabIndex = 26
        Me._Label3_4.Text = "Regional Percentage Change in Developed Land"
        '
        '_Label3_5
        '
        Me._Label3_5.AutoSize = True
        Me._Label3_5.BackColor = System.Drawing.Color.Transparent
        Me._Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_5.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_5, CType(5, Short))
        Me._Label3_5.Location = New System.Drawing.Point(33, 326)
        Me._Label3_5.Name = "_Label3_5"
        Me._Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_5.Size = New System.Drawing.Size(349, 19)
        Me._Label3_5.TabIndex = 25
        Me._Label3_5.Text = "Regional Percentage Change in Vacant Land"
        '
        '_Label3_11
        '
        Me._Label3_11.AutoSize = True
        Me._Label3_11.BackColor = System.Drawing.Color.Transparent
        Me._Label3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_11.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_11, CType(11, Short))
        Me._Label3_11.Location = New System.Drawing.Point(720, 326)
        Me._Label3_11.Name = "_Label3_11"
        Me._Label3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_11.Size = New System.Drawing.Size(25, 19)
        Me._Label3_11.TabIndex = 24
        Me._Label3_11.Text = "%"
        '
        '_Label3_10
        '
        Me._Label3_10.AutoSize = True
        Me._Label3_10.BackColor = System.Drawing.Color.Transparent
        Me._Label3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_10, CType(10, Short))
        Me._Label3_10.Location = New System.Drawing.Point(720, 128)
        Me._Label3_10.Name = "_Label3_10"
        Me._Label3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_10.Size = New System.Drawing.Size(25, 19)
        Me._Label3_10.TabIndex = 23
        Me._Label3_10.Text = "%"
        '
        '_Label3_9
        '
        Me._Label3_9.AutoSize = True
        Me._Label3_9.BackColor = System.Drawing.Color.Transparent
        Me._Label3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_9.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_9, CType(9, Short))
        Me._Label3_9.Location = New System.Drawing.Point(720, 105)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_9.Size = New System.Drawing.Size(25, 19)
        Me._Label3_9.TabIndex = 22
        Me._Label3_9.Text = "%"
        '
        '_Label3_50
        '
        Me._Label3_50.AutoSize = True
        Me._Label3_50.BackColor = System.Drawing.Color.Transparent
        Me._Label3_50.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_50.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_50.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_50, CType(50, Short))
        Me._Label3_50.Location = New System.Drawing.Point(720, 82)
        Me._Label3_50.Name = "_Label3_50"
        Me._Label3_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_50.Size = New System.Drawing.Size(25, 19)
        Me._Label3_50.TabIndex = 21
        Me._Label3_50.Text = "%"
        '
        '_Label3_7
        '
        Me._Label3_7.AutoSize = True
        Me._Label3_7.BackColor = System.Drawing.Color.Transparent
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_7.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_7, CType(7, Short))
        Me._Label3_7.Location = New System.Drawing.Point(32, 270)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(388, 24)
        Me._Label3_7.TabIndex = 16
        Me._Label3_7.Text = "PERCENTAGE CHANGE IN LAND USE "
        '
        '_Label3_6
        '
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_6, CType(6, Short))
        Me._Label3_6.Location = New System.Drawing.Point(32, 166)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(405, 19)
        Me._Label3_6.TabIndex = 15
        Me._Label3_6.Text = "Comments for Computations Appearing in Red Type"
        '
        '_Label3_40
        '
        Me._Label3_40.AutoSize = True
        Me._Label3_40.BackColor = System.Drawing.Color.Transparent
        Me._Label3_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_40.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_40.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_40, CType(40, Short))
        Me._Label3_40.Location = New System.Drawing.Point(573, 56)
        Me._Label3_40.Name = "_Label3_40"
        Me._Label3_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_40.Size = New System.Drawing.Size(203, 19)
        Me._Label3_40.TabIndex = 14
        Me._Label3_40.Text = "Computation From MFCU"
        Me._Label3_40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_23
        '
        Me._Label3_23.BackColor = System.Drawing.Color.Transparent
        Me._Label3_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_23.ForeColor = System.Drawing.Color.White
        Me.Label5.SetIndex(Me._Label3_23, CType(23, Short))
        Me._Label3_23.Location = New System.Drawing.Point(32, 355)
        Me._Label3_23.Name = "_Label3_23"
        Me._Label3_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_23.Size = New System.Drawing.Size(391, 19)
        Me._Label3_23.TabIndex = 11
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_2, CType(2, Short))
        Me._Label3_2.Location = New System.Drawing.Point(33, 128)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(337, 19)
        Me._Label3_2.TabIndex = 10
        Me._Label3_2.Text = "Regional Percentage Change in Population"
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_1, CType(1, Short))
        Me._Label3_1.Location = New System.Drawing.Point(32, 105)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(391, 19)
        Me._Label3_1.TabIndex = 9
        Me._Label3_1.Text = "Regional Percentage Change in Total Employment"
        '
        '_Label3_0
        '
        Me._Label3_0.AutoSize = True
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_0.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_0, CType(0, Short))
        Me._Label3_0.Location = New System.Drawing.Point(32, 82)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(388, 19)
        Me._Label3_0.TabIndex = 8
        Me._Label3_0.Text = "Regional Percentage Change in Total Households"
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.SetIndex(Me._Label3_3, CType(3, Short))
        Me._Label3_3.Location = New System.Drawing.Point(32, 56)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(246, 24)
        Me._Label3_3.TabIndex = 7
        Me._Label3_3.Text = "PERCENTAGE CHANGE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(232, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(524, 34)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Analysis of Forecast Spatial Patterns"
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
        '
        'lblProjectName
        '
        Me.lblProjectName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblProjectName.AutoSize = True
        Me.lblProjectName.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.ForeColor = System.Drawing.Color.White
        Me.lblProjectName.Location = New System.Drawing.Point(199, 2)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(131, 20)
        Me.lblProjectName.TabIndex = 14
        Me.lblProjectName.Text = "My New Project"
        Me.ToolTipTelum.SetToolTip(Me.lblProjectName, "Name of the current project you are working on.")
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(79, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Current Project:"
        Me.ToolTipTelum.SetToolTip(Me.Label3, "Name of the current project you are working on.")
        '
        'lblAbout
        '
        Me.lblAbout.AutoSize = True
        Me.lblAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout.LinkColor = System.Drawing.Color.White
        Me.lblAbout.Location = New System.Drawing.Point(875, 5)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(43, 16)
        Me.lblAbout.TabIndex = 16
        Me.lblAbout.TabStop = True
        Me.lblAbout.Text = "About"
        Me.ToolTipTelum.SetToolTip(Me.lblAbout, "Click here to information about us")
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.LinkColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(815, 5)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(37, 16)
        Me.lblHelp.TabIndex = 17
        Me.lblHelp.TabStop = True
        Me.lblHelp.Text = "Help"
        Me.ToolTipTelum.SetToolTip(Me.lblHelp, "Click here for help")
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.next_off
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(862, 656)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(140, 43)
        Me.btnNext.TabIndex = 0
        Me.ToolTipTelum.SetToolTip(Me.btnNext, "Click to move to the next screen")
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImage = My.Resources.Resources.exit_off
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(12, 656)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(140, 43)
        Me.btnExit.TabIndex = 2
        Me.ToolTipTelum.SetToolTip(Me.btnExit, "Click to exit TELUM")
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.BackgroundImage = My.Resources.Resources.ok_off
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(716, 656)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(140, 43)
        Me.btnOK.TabIndex = 5
        Me.ToolTipTelum.SetToolTip(Me.btnOK, "Click to complete the task")
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Location = New System.Drawing.Point(304, 656)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(200, 43)
        Me.btnPrint.TabIndex = 3
        Me.ToolTipTelum.SetToolTip(Me.btnPrint, "Click to print the screen")
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnReturnMain.BackColor = System.Drawing.Color.Transparent
        Me.btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
        Me.btnReturnMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnReturnMain.FlatAppearance.BorderSize = 0
        Me.btnReturnMain.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnReturnMain.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReturnMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReturnMain.Location = New System.Drawing.Point(510, 656)
        Me.btnReturnMain.Name = "btnReturnMain"
        Me.btnReturnMain.Size = New System.Drawing.Size(200, 43)
        Me.btnReturnMain.TabIndex = 4
        Me.ToolTipTelum.SetToolTip(Me.btnReturnMain, "Click to move back to the main screen")
        Me.btnReturnMain.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.BackgroundImage = CType(resources.GetObject("btnBack.BackgroundImage"), System.Drawing.Image)
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnBack.FlatAppearance.BorderSize = 0
        Me.btnBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Location = New System.Drawing.Point(158, 656)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(140, 43)
        Me.btnBack.TabIndex = 1
        Me.ToolTipTelum.SetToolTip(Me.btnBack, "Click to go to the previous screen")
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.lblAbout)
        Me.Panel1.Controls.Add(Me.lblHelp)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblProjectName)
        Me.Panel1.Location = New System.Drawing.Point(12, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 26)
        Me.Panel1.TabIndex = 0
        '
        'picTitle
        '
        Me.picTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picTitle.Location = New System.Drawing.Point(12, 0)
        Me.picTitle.Name = "picTitle"
        Me.picTitle.Size = New System.Drawing.Size(990, 63)
        Me.picTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle.TabIndex = 6
        Me.picTitle.TabStop = False
        '
        'P7_30_2
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1014, 732)
        Me.Controls.Add(Me.picTitle)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReturnMain)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.pnlBackground)
        Me.Controls.Add(Me.btnBack)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "P7_30_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P7.30.2"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolTipTelum As System.Windows.Forms.ToolTip
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents _txtReport_4 As System.Windows.Forms.TextBox
    Public WithEvents txtReport As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents _txtReport_3 As System.Windows.Forms.TextBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents _txtReport_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_2 As System.Windows.Forms.TextBox
    Public WithEvents List2 As System.Windows.Forms.ListBox
    Public WithEvents lblForcstPd As System.Windows.Forms.Label
    Public WithEvents _Label3_18 As System.Windows.Forms.Label
    Public WithEvents Label5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _Label3_14 As System.Windows.Forms.Label
    Public WithEvents _Label3_13 As System.Windows.Forms.Label
    Public WithEvents _Label3_4 As System.Windows.Forms.Label
    Public WithEvents _Label3_5 As System.Windows.Forms.Label
    Public WithEvents _Label3_11 As System.Windows.Forms.Label
    Public WithEvents _Label3_10 As System.Windows.Forms.Label
    Public WithEvents _Label3_9 As System.Windows.Forms.Label
    Public WithEvents _Label3_50 As System.Windows.Forms.Label
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_40 As System.Windows.Forms.Label
    Public WithEvents _Label3_23 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
End Class
