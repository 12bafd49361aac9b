<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P4_30_2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P4_30_2))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me._Label3_23 = New System.Windows.Forms.Label
        Me.lnkComments = New System.Windows.Forms.Label
        Me.txtReport_8 = New System.Windows.Forms.TextBox
        Me.txtReport_4 = New System.Windows.Forms.TextBox
        Me.List2 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._Label3_7 = New System.Windows.Forms.Label
        Me._Label3_8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtReport_5 = New System.Windows.Forms.TextBox
        Me.txtReport_6 = New System.Windows.Forms.TextBox
        Me.txtReport_7 = New System.Windows.Forms.TextBox
        Me._Label3_6 = New System.Windows.Forms.Label
        Me._Label3_4 = New System.Windows.Forms.Label
        Me._Label3_2 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me._Label3_18 = New System.Windows.Forms.Label
        Me._Label3_17 = New System.Windows.Forms.Label
        Me._Label3_16 = New System.Windows.Forms.Label
        Me._Label3_15 = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnReturnMain = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAbout = New System.Windows.Forms.LinkLabel
        Me.lblHelp = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picTitle = New System.Windows.Forms.PictureBox
        Me.pnlBackground.SuspendLayout()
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
        Me.pnlBackground.Controls.Add(Me._Label3_23)
        Me.pnlBackground.Controls.Add(Me.lnkComments)
        Me.pnlBackground.Controls.Add(Me.txtReport_8)
        Me.pnlBackground.Controls.Add(Me.txtReport_4)
        Me.pnlBackground.Controls.Add(Me.List2)
        Me.pnlBackground.Controls.Add(Me.Label1)
        Me.pnlBackground.Controls.Add(Me._Label3_7)
        Me.pnlBackground.Controls.Add(Me._Label3_8)
        Me.pnlBackground.Controls.Add(Me.Label4)
        Me.pnlBackground.Controls.Add(Me.txtReport_5)
        Me.pnlBackground.Controls.Add(Me.txtReport_6)
        Me.pnlBackground.Controls.Add(Me.txtReport_7)
        Me.pnlBackground.Controls.Add(Me._Label3_6)
        Me.pnlBackground.Controls.Add(Me._Label3_4)
        Me.pnlBackground.Controls.Add(Me._Label3_2)
        Me.pnlBackground.Controls.Add(Me._Label3_1)
        Me.pnlBackground.Controls.Add(Me._Label3_18)
        Me.pnlBackground.Controls.Add(Me._Label3_17)
        Me.pnlBackground.Controls.Add(Me._Label3_16)
        Me.pnlBackground.Controls.Add(Me._Label3_15)
        Me.pnlBackground.Controls.Add(Me._Label3_3)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        '_Label3_23
        '
        Me._Label3_23.BackColor = System.Drawing.Color.Transparent
        Me._Label3_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_23.ForeColor = System.Drawing.Color.White
        Me._Label3_23.Location = New System.Drawing.Point(105, 461)
        Me._Label3_23.Name = "_Label3_23"
        Me._Label3_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_23.Size = New System.Drawing.Size(780, 18)
        Me._Label3_23.TabIndex = 51
        '
        'lnkComments
        '
        Me.lnkComments.AutoSize = True
        Me.lnkComments.BackColor = System.Drawing.Color.Transparent
        Me.lnkComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnkComments.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkComments.ForeColor = System.Drawing.Color.Goldenrod
        Me.lnkComments.Location = New System.Drawing.Point(711, 267)
        Me.lnkComments.Name = "lnkComments"
        Me.lnkComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkComments.Size = New System.Drawing.Size(173, 19)
        Me.lnkComments.TabIndex = 50
        Me.lnkComments.Text = "Additional Comments"
        Me.lnkComments.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtReport_8
        '
        Me.txtReport_8.AcceptsReturn = True
        Me.txtReport_8.BackColor = System.Drawing.SystemColors.Window
        Me.txtReport_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReport_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReport_8.ForeColor = System.Drawing.Color.Black
        Me.txtReport_8.Location = New System.Drawing.Point(804, 401)
        Me.txtReport_8.MaxLength = 6
        Me.txtReport_8.Name = "txtReport_8"
        Me.txtReport_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReport_8.Size = New System.Drawing.Size(81, 22)
        Me.txtReport_8.TabIndex = 49
        '
        'txtReport_4
        '
        Me.txtReport_4.AcceptsReturn = True
        Me.txtReport_4.BackColor = System.Drawing.SystemColors.Window
        Me.txtReport_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReport_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReport_4.ForeColor = System.Drawing.Color.Black
        Me.txtReport_4.Location = New System.Drawing.Point(804, 163)
        Me.txtReport_4.MaxLength = 6
        Me.txtReport_4.Name = "txtReport_4"
        Me.txtReport_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReport_4.Size = New System.Drawing.Size(81, 22)
        Me.txtReport_4.TabIndex = 48
        Me.txtReport_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.SystemColors.Window
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.ForeColor = System.Drawing.Color.Black
        Me.List2.ItemHeight = 16
        Me.List2.Location = New System.Drawing.Point(107, 301)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(777, 52)
        Me.List2.TabIndex = 36
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(108, 479)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(777, 57)
        Me.Label1.TabIndex = 44
        '
        '_Label3_7
        '
        Me._Label3_7.AutoSize = True
        Me._Label3_7.BackColor = System.Drawing.Color.Transparent
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me._Label3_7.Location = New System.Drawing.Point(358, 361)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(272, 34)
        Me._Label3_7.TabIndex = 41
        Me._Label3_7.Text = "LAND USE CHECK"
        '
        '_Label3_8
        '
        Me._Label3_8.AutoSize = True
        Me._Label3_8.BackColor = System.Drawing.Color.Transparent
        Me._Label3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_8.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_8.Location = New System.Drawing.Point(104, 395)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_8.Size = New System.Drawing.Size(615, 57)
        Me._Label3_8.TabIndex = 42
        Me._Label3_8.Text = "Here we are comparing the Total Land value you entered for your region in IDEU" & _
            (Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)) & "against the Total Land calculated from your DOPU da" & _
            "ta.  Zero indicates there is" & (Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)) & "no difference between thetwo values.  "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(236, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(516, 41)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Data Consistency Final Report"
        '
        'txtReport_5
        '
        Me.txtReport_5.AcceptsReturn = True
        Me.txtReport_5.BackColor = System.Drawing.SystemColors.Window
        Me.txtReport_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReport_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReport_5.ForeColor = System.Drawing.Color.Black
        Me.txtReport_5.Location = New System.Drawing.Point(804, 187)
        Me.txtReport_5.MaxLength = 6
        Me.txtReport_5.Name = "txtReport_5"
        Me.txtReport_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReport_5.Size = New System.Drawing.Size(81, 22)
        Me.txtReport_5.TabIndex = 47
        Me.txtReport_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtReport_6
        '
        Me.txtReport_6.AcceptsReturn = True
        Me.txtReport_6.BackColor = System.Drawing.SystemColors.Window
        Me.txtReport_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReport_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReport_6.ForeColor = System.Drawing.Color.Black
        Me.txtReport_6.Location = New System.Drawing.Point(804, 211)
        Me.txtReport_6.MaxLength = 6
        Me.txtReport_6.Name = "txtReport_6"
        Me.txtReport_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReport_6.Size = New System.Drawing.Size(81, 22)
        Me.txtReport_6.TabIndex = 46
        Me.txtReport_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtReport_7
        '
        Me.txtReport_7.AcceptsReturn = True
        Me.txtReport_7.BackColor = System.Drawing.SystemColors.Window
        Me.txtReport_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReport_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReport_7.ForeColor = System.Drawing.Color.Black
        Me.txtReport_7.Location = New System.Drawing.Point(804, 235)
        Me.txtReport_7.MaxLength = 6
        Me.txtReport_7.Name = "txtReport_7"
        Me.txtReport_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReport_7.Size = New System.Drawing.Size(81, 22)
        Me.txtReport_7.TabIndex = 45
        Me.txtReport_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label3_6
        '
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_6.Location = New System.Drawing.Point(103, 267)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(405, 19)
        Me._Label3_6.TabIndex = 40
        Me._Label3_6.Text = "Comments for Computations Appearing in Red Type"
        '
        '_Label3_4
        '
        Me._Label3_4.AutoSize = True
        Me._Label3_4.BackColor = System.Drawing.Color.Transparent
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_4.Location = New System.Drawing.Point(734, 141)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(203, 19)
        Me._Label3_4.TabIndex = 39
        Me._Label3_4.Text = "Computation From DOPU"
        Me._Label3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_2.Location = New System.Drawing.Point(104, 114)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(612, 38)
        Me._Label3_2.TabIndex = 38
        Me._Label3_2.Text = "Given the short span between time periods, we do not expect dramatic changes" & _
            (Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)) & "between variables."
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_1.Location = New System.Drawing.Point(103, 96)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(589, 19)
        Me._Label3_1.TabIndex = 37
        Me._Label3_1.Text = "The percent change observed for DOPU variables between two time periods."
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_18
        '
        Me._Label3_18.AutoSize = True
        Me._Label3_18.BackColor = System.Drawing.Color.Transparent
        Me._Label3_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_18.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_18.Location = New System.Drawing.Point(103, 235)
        Me._Label3_18.Name = "_Label3_18"
        Me._Label3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_18.Size = New System.Drawing.Size(543, 19)
        Me._Label3_18.TabIndex = 35
        Me._Label3_18.Text = "Regional Percentage Change in Employment, Current to Forecast Year"
        '
        '_Label3_17
        '
        Me._Label3_17.AutoSize = True
        Me._Label3_17.BackColor = System.Drawing.Color.Transparent
        Me._Label3_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_17.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_17.Location = New System.Drawing.Point(103, 211)
        Me._Label3_17.Name = "_Label3_17"
        Me._Label3_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_17.Size = New System.Drawing.Size(530, 19)
        Me._Label3_17.TabIndex = 34
        Me._Label3_17.Text = "Regional Percentage Change in Population, Current to Forecast Year"
        '
        '_Label3_16
        '
        Me._Label3_16.AutoSize = True
        Me._Label3_16.BackColor = System.Drawing.Color.Transparent
        Me._Label3_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_16.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_16.Location = New System.Drawing.Point(103, 187)
        Me._Label3_16.Name = "_Label3_16"
        Me._Label3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_16.Size = New System.Drawing.Size(605, 19)
        Me._Label3_16.TabIndex = 33
        Me._Label3_16.Text = "Regional Percentage Change in Employment Lag to Current Total Employment"
        '
        '_Label3_15
        '
        Me._Label3_15.AutoSize = True
        Me._Label3_15.BackColor = System.Drawing.Color.Transparent
        Me._Label3_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_15.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_15.Location = New System.Drawing.Point(103, 163)
        Me._Label3_15.Name = "_Label3_15"
        Me._Label3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_15.Size = New System.Drawing.Size(603, 19)
        Me._Label3_15.TabIndex = 32
        Me._Label3_15.Text = "Regional Percentage Change in Households, Lag to Current Total Households"
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me._Label3_3.Location = New System.Drawing.Point(322, 52)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(344, 34)
        Me._Label3_3.TabIndex = 31
        Me._Label3_3.Text = "PERCENTAGE CHANGE"
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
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
        'P4_30_2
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
        Me.Name = "P4_30_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P4.30.2"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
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
    Public WithEvents txtReport_4 As System.Windows.Forms.TextBox
    Public WithEvents List2 As System.Windows.Forms.ListBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    Public WithEvents _Label3_8 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtReport_5 As System.Windows.Forms.TextBox
    Public WithEvents txtReport_6 As System.Windows.Forms.TextBox
    Public WithEvents txtReport_7 As System.Windows.Forms.TextBox
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_4 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_18 As System.Windows.Forms.Label
    Public WithEvents _Label3_17 As System.Windows.Forms.Label
    Public WithEvents _Label3_16 As System.Windows.Forms.Label
    Public WithEvents _Label3_15 As System.Windows.Forms.Label
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents txtReport_8 As System.Windows.Forms.TextBox
    Public WithEvents lnkComments As System.Windows.Forms.Label
    Public WithEvents _Label3_23 As System.Windows.Forms.Label
End Class
