<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColorTest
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ColorTest))
        Me.pnlBackground = New System.Windows.Forms.Panel()
        Me.lblYear = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radNo = New System.Windows.Forms.RadioButton()
        Me.radYes = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me._Label3_4 = New System.Windows.Forms.Label()
        Me._txtReport_0 = New System.Windows.Forms.TextBox()
        Me._txtReport_1 = New System.Windows.Forms.TextBox()
        Me._txtReport_2 = New System.Windows.Forms.TextBox()
        Me._txtReport_3 = New System.Windows.Forms.TextBox()
        Me._txtReport_4 = New System.Windows.Forms.TextBox()
        Me._txtReport_6 = New System.Windows.Forms.TextBox()
        Me._txtReport_7 = New System.Windows.Forms.TextBox()
        Me._txtReport_5 = New System.Windows.Forms.TextBox()
        Me._txtReport_8 = New System.Windows.Forms.TextBox()
        Me._txtReport_10 = New System.Windows.Forms.TextBox()
        Me._txtReport_12 = New System.Windows.Forms.TextBox()
        Me._txtReport_13 = New System.Windows.Forms.TextBox()
        Me._txtReport_11 = New System.Windows.Forms.TextBox()
        Me._txtReport_9 = New System.Windows.Forms.TextBox()
        Me._txtReport_14 = New System.Windows.Forms.TextBox()
        Me._txtReport_15 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblProjectName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAbout = New System.Windows.Forms.LinkLabel()
        Me.lblHelp = New System.Windows.Forms.LinkLabel()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnReturnMain = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picTitle = New System.Windows.Forms.PictureBox()
        Me.pnlBackground.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.lblYear)
        Me.pnlBackground.Controls.Add(Me._Label3_1)
        Me.pnlBackground.Controls.Add(Me.Panel2)
        Me.pnlBackground.Controls.Add(Me.LinkLabel1)
        Me.pnlBackground.Controls.Add(Me.Label2)
        Me.pnlBackground.Controls.Add(Me.TextBox1)
        Me.pnlBackground.Controls.Add(Me._Label3_4)
        Me.pnlBackground.Controls.Add(Me._txtReport_0)
        Me.pnlBackground.Controls.Add(Me._txtReport_1)
        Me.pnlBackground.Controls.Add(Me._txtReport_2)
        Me.pnlBackground.Controls.Add(Me._txtReport_3)
        Me.pnlBackground.Controls.Add(Me._txtReport_4)
        Me.pnlBackground.Controls.Add(Me._txtReport_6)
        Me.pnlBackground.Controls.Add(Me._txtReport_7)
        Me.pnlBackground.Controls.Add(Me._txtReport_5)
        Me.pnlBackground.Controls.Add(Me._txtReport_8)
        Me.pnlBackground.Controls.Add(Me._txtReport_10)
        Me.pnlBackground.Controls.Add(Me._txtReport_12)
        Me.pnlBackground.Controls.Add(Me._txtReport_13)
        Me.pnlBackground.Controls.Add(Me._txtReport_11)
        Me.pnlBackground.Controls.Add(Me._txtReport_9)
        Me.pnlBackground.Controls.Add(Me._txtReport_14)
        Me.pnlBackground.Controls.Add(Me._txtReport_15)
        Me.pnlBackground.Controls.Add(Me.Label11)
        Me.pnlBackground.Controls.Add(Me.Label1)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.BackColor = System.Drawing.Color.Transparent
        Me.lblYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.Color.White
        Me.lblYear.Location = New System.Drawing.Point(375, 152)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear.Size = New System.Drawing.Size(58, 24)
        Me.lblYear.TabIndex = 99
        Me.lblYear.Text = "2000"
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_1.Location = New System.Drawing.Point(239, 127)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(510, 120)
        Me._Label3_1.TabIndex = 98
        Me._Label3_1.Text = resources.GetString("_Label3_1.Text")
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.radNo)
        Me.Panel2.Controls.Add(Me.radYes)
        Me.Panel2.Location = New System.Drawing.Point(374, 464)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 45)
        Me.Panel2.TabIndex = 97
        '
        'radNo
        '
        Me.radNo.AutoSize = True
        Me.radNo.BackColor = System.Drawing.Color.Transparent
        Me.radNo.Checked = True
        Me.radNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.radNo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radNo.ForeColor = System.Drawing.Color.Gainsboro
        Me.radNo.Location = New System.Drawing.Point(182, 10)
        Me.radNo.Name = "radNo"
        Me.radNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radNo.Size = New System.Drawing.Size(55, 28)
        Me.radNo.TabIndex = 15
        Me.radNo.TabStop = True
        Me.radNo.Text = "No"
        Me.radNo.UseVisualStyleBackColor = False
        '
        'radYes
        '
        Me.radYes.AutoSize = True
        Me.radYes.BackColor = System.Drawing.Color.Transparent
        Me.radYes.Cursor = System.Windows.Forms.Cursors.Default
        Me.radYes.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radYes.ForeColor = System.Drawing.Color.Gainsboro
        Me.radYes.Location = New System.Drawing.Point(3, 10)
        Me.radYes.Name = "radYes"
        Me.radYes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radYes.Size = New System.Drawing.Size(64, 28)
        Me.radYes.TabIndex = 16
        Me.radYes.Text = "Yes"
        Me.radYes.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Goldenrod
        Me.LinkLabel1.Location = New System.Drawing.Point(284, 415)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(420, 24)
        Me.LinkLabel1.TabIndex = 94
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Employment and Household Forecasting"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(355, 270)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(172, 18)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Please enter new value:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(533, 267)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 26)
        Me.TextBox1.TabIndex = 91
        '
        '_Label3_4
        '
        Me._Label3_4.AutoSize = True
        Me._Label3_4.BackColor = System.Drawing.Color.Transparent
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_4.Location = New System.Drawing.Point(203, 313)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(162, 18)
        Me._Label3_4.TabIndex = 90
        Me._Label3_4.Text = "Employment Category"
        Me._Label3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtReport_0
        '
        Me._txtReport_0.AcceptsReturn = True
        Me._txtReport_0.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_0.Location = New System.Drawing.Point(206, 334)
        Me._txtReport_0.MaxLength = 6
        Me._txtReport_0.Name = "_txtReport_0"
        Me._txtReport_0.ReadOnly = True
        Me._txtReport_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_0.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_0.TabIndex = 89
        Me._txtReport_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_1
        '
        Me._txtReport_1.AcceptsReturn = True
        Me._txtReport_1.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_1.Location = New System.Drawing.Point(278, 334)
        Me._txtReport_1.MaxLength = 6
        Me._txtReport_1.Name = "_txtReport_1"
        Me._txtReport_1.ReadOnly = True
        Me._txtReport_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_1.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_1.TabIndex = 88
        Me._txtReport_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_2
        '
        Me._txtReport_2.AcceptsReturn = True
        Me._txtReport_2.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_2.Location = New System.Drawing.Point(350, 334)
        Me._txtReport_2.MaxLength = 6
        Me._txtReport_2.Name = "_txtReport_2"
        Me._txtReport_2.ReadOnly = True
        Me._txtReport_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_2.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_2.TabIndex = 87
        Me._txtReport_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_3
        '
        Me._txtReport_3.AcceptsReturn = True
        Me._txtReport_3.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_3.Location = New System.Drawing.Point(422, 334)
        Me._txtReport_3.MaxLength = 6
        Me._txtReport_3.Name = "_txtReport_3"
        Me._txtReport_3.ReadOnly = True
        Me._txtReport_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_3.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_3.TabIndex = 86
        Me._txtReport_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_4
        '
        Me._txtReport_4.AcceptsReturn = True
        Me._txtReport_4.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_4.Location = New System.Drawing.Point(494, 334)
        Me._txtReport_4.MaxLength = 6
        Me._txtReport_4.Name = "_txtReport_4"
        Me._txtReport_4.ReadOnly = True
        Me._txtReport_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_4.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_4.TabIndex = 85
        Me._txtReport_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_6
        '
        Me._txtReport_6.AcceptsReturn = True
        Me._txtReport_6.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_6.Location = New System.Drawing.Point(638, 334)
        Me._txtReport_6.MaxLength = 6
        Me._txtReport_6.Name = "_txtReport_6"
        Me._txtReport_6.ReadOnly = True
        Me._txtReport_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_6.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_6.TabIndex = 83
        Me._txtReport_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_7
        '
        Me._txtReport_7.AcceptsReturn = True
        Me._txtReport_7.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_7.Location = New System.Drawing.Point(710, 334)
        Me._txtReport_7.MaxLength = 6
        Me._txtReport_7.Name = "_txtReport_7"
        Me._txtReport_7.ReadOnly = True
        Me._txtReport_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_7.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_7.TabIndex = 82
        Me._txtReport_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_5
        '
        Me._txtReport_5.AcceptsReturn = True
        Me._txtReport_5.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_5.Location = New System.Drawing.Point(566, 334)
        Me._txtReport_5.MaxLength = 6
        Me._txtReport_5.Name = "_txtReport_5"
        Me._txtReport_5.ReadOnly = True
        Me._txtReport_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_5.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_5.TabIndex = 84
        Me._txtReport_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_8
        '
        Me._txtReport_8.AcceptsReturn = True
        Me._txtReport_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_8.Location = New System.Drawing.Point(206, 359)
        Me._txtReport_8.MaxLength = 8
        Me._txtReport_8.Name = "_txtReport_8"
        Me._txtReport_8.ReadOnly = True
        Me._txtReport_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_8.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_8.TabIndex = 81
        Me._txtReport_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_10
        '
        Me._txtReport_10.AcceptsReturn = True
        Me._txtReport_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_10.Location = New System.Drawing.Point(350, 359)
        Me._txtReport_10.MaxLength = 8
        Me._txtReport_10.Name = "_txtReport_10"
        Me._txtReport_10.ReadOnly = True
        Me._txtReport_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_10.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_10.TabIndex = 79
        Me._txtReport_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_12
        '
        Me._txtReport_12.AcceptsReturn = True
        Me._txtReport_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_12.Location = New System.Drawing.Point(494, 359)
        Me._txtReport_12.MaxLength = 8
        Me._txtReport_12.Name = "_txtReport_12"
        Me._txtReport_12.ReadOnly = True
        Me._txtReport_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_12.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_12.TabIndex = 77
        Me._txtReport_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_13
        '
        Me._txtReport_13.AcceptsReturn = True
        Me._txtReport_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_13.ForeColor = System.Drawing.Color.Red
        Me._txtReport_13.Location = New System.Drawing.Point(566, 359)
        Me._txtReport_13.MaxLength = 8
        Me._txtReport_13.Name = "_txtReport_13"
        Me._txtReport_13.ReadOnly = True
        Me._txtReport_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_13.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_13.TabIndex = 76
        Me._txtReport_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_11
        '
        Me._txtReport_11.AcceptsReturn = True
        Me._txtReport_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_11.Location = New System.Drawing.Point(422, 359)
        Me._txtReport_11.MaxLength = 8
        Me._txtReport_11.Name = "_txtReport_11"
        Me._txtReport_11.ReadOnly = True
        Me._txtReport_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_11.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_11.TabIndex = 78
        Me._txtReport_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_9
        '
        Me._txtReport_9.AcceptsReturn = True
        Me._txtReport_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_9.Location = New System.Drawing.Point(278, 359)
        Me._txtReport_9.MaxLength = 8
        Me._txtReport_9.Name = "_txtReport_9"
        Me._txtReport_9.ReadOnly = True
        Me._txtReport_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_9.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_9.TabIndex = 80
        Me._txtReport_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_14
        '
        Me._txtReport_14.AcceptsReturn = True
        Me._txtReport_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_14.Location = New System.Drawing.Point(638, 359)
        Me._txtReport_14.MaxLength = 8
        Me._txtReport_14.Name = "_txtReport_14"
        Me._txtReport_14.ReadOnly = True
        Me._txtReport_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_14.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_14.TabIndex = 75
        Me._txtReport_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_15
        '
        Me._txtReport_15.AcceptsReturn = True
        Me._txtReport_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_15.Location = New System.Drawing.Point(710, 359)
        Me._txtReport_15.MaxLength = 8
        Me._txtReport_15.Name = "_txtReport_15"
        Me._txtReport_15.ReadOnly = True
        Me._txtReport_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_15.Size = New System.Drawing.Size(73, 26)
        Me._txtReport_15.TabIndex = 74
        Me._txtReport_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(232, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(524, 34)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Analysis of Forecast Spatial Patterns"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(321, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(347, 41)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Model Forecast Unit"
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
        'ColorTest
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
        Me.Name = "ColorTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - ColorTest"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents _txtReport_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_15 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents _Label3_4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Public WithEvents radYes As RadioButton
    Public WithEvents radNo As RadioButton
    Friend WithEvents Panel2 As Panel
    Public WithEvents lblYear As Label
    Public WithEvents _Label3_1 As Label
End Class
