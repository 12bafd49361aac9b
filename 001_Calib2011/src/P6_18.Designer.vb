<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class P6_18
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P6_18))
        Me.pnlBackground = New System.Windows.Forms.Panel()
        Me.Frame1 = New System.Windows.Forms.Panel()
        Me.chkRerun = New System.Windows.Forms.CheckBox()
        Me.cmdGO = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._Image3_7 = New System.Windows.Forms.PictureBox()
        Me._Image3_6 = New System.Windows.Forms.PictureBox()
        Me._Image3_5 = New System.Windows.Forms.PictureBox()
        Me._Image3_4 = New System.Windows.Forms.PictureBox()
        Me._Image3_3 = New System.Windows.Forms.PictureBox()
        Me._Image3_2 = New System.Windows.Forms.PictureBox()
        Me._Image3_1 = New System.Windows.Forms.PictureBox()
        Me._Image3_0 = New System.Windows.Forms.PictureBox()
        Me._Image1_7 = New System.Windows.Forms.PictureBox()
        Me._Image1_6 = New System.Windows.Forms.PictureBox()
        Me._Image1_5 = New System.Windows.Forms.PictureBox()
        Me._Image1_4 = New System.Windows.Forms.PictureBox()
        Me._Image1_3 = New System.Windows.Forms.PictureBox()
        Me._Image1_2 = New System.Windows.Forms.PictureBox()
        Me._Image1_1 = New System.Windows.Forms.PictureBox()
        Me._Image1_0 = New System.Windows.Forms.PictureBox()
        Me._lbHH_7 = New System.Windows.Forms.Label()
        Me._lbHH_6 = New System.Windows.Forms.Label()
        Me._lbHH_5 = New System.Windows.Forms.Label()
        Me._lbHH_4 = New System.Windows.Forms.Label()
        Me._lbHH_3 = New System.Windows.Forms.Label()
        Me._lbHH_2 = New System.Windows.Forms.Label()
        Me._lbHH_1 = New System.Windows.Forms.Label()
        Me._lbHH_0 = New System.Windows.Forms.Label()
        Me._lblEmp_7 = New System.Windows.Forms.Label()
        Me._lblEmp_6 = New System.Windows.Forms.Label()
        Me._lblEmp_5 = New System.Windows.Forms.Label()
        Me._lblEmp_4 = New System.Windows.Forms.Label()
        Me._lblEmp_3 = New System.Windows.Forms.Label()
        Me._lblEmp_2 = New System.Windows.Forms.Label()
        Me._lblEmp_1 = New System.Windows.Forms.Label()
        Me._lblEmp_0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnReturnMain = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblProjectName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAbout = New System.Windows.Forms.LinkLabel()
        Me.lblHelp = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picTitle = New System.Windows.Forms.PictureBox()
        Me.Image3 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.LabelArray1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbHH = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblEmp = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Image1 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.lbl_active_button = New System.Windows.Forms.Label()
        Me.pnlBackground.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me._Image3_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArray1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbHH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Frame1)
        Me.pnlBackground.Controls.Add(Me._Label3_2)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.lbl_active_button)
        Me.Frame1.Controls.Add(Me.chkRerun)
        Me.Frame1.Controls.Add(Me.cmdGO)
        Me.Frame1.Controls.Add(Me.Text2)
        Me.Frame1.Controls.Add(Me._Label3_1)
        Me.Frame1.Controls.Add(Me._Image3_7)
        Me.Frame1.Controls.Add(Me._Image3_6)
        Me.Frame1.Controls.Add(Me._Image3_5)
        Me.Frame1.Controls.Add(Me._Image3_4)
        Me.Frame1.Controls.Add(Me._Image3_3)
        Me.Frame1.Controls.Add(Me._Image3_2)
        Me.Frame1.Controls.Add(Me._Image3_1)
        Me.Frame1.Controls.Add(Me._Image3_0)
        Me.Frame1.Controls.Add(Me._Image1_7)
        Me.Frame1.Controls.Add(Me._Image1_6)
        Me.Frame1.Controls.Add(Me._Image1_5)
        Me.Frame1.Controls.Add(Me._Image1_4)
        Me.Frame1.Controls.Add(Me._Image1_3)
        Me.Frame1.Controls.Add(Me._Image1_2)
        Me.Frame1.Controls.Add(Me._Image1_1)
        Me.Frame1.Controls.Add(Me._Image1_0)
        Me.Frame1.Controls.Add(Me._lbHH_7)
        Me.Frame1.Controls.Add(Me._lbHH_6)
        Me.Frame1.Controls.Add(Me._lbHH_5)
        Me.Frame1.Controls.Add(Me._lbHH_4)
        Me.Frame1.Controls.Add(Me._lbHH_3)
        Me.Frame1.Controls.Add(Me._lbHH_2)
        Me.Frame1.Controls.Add(Me._lbHH_1)
        Me.Frame1.Controls.Add(Me._lbHH_0)
        Me.Frame1.Controls.Add(Me._lblEmp_7)
        Me.Frame1.Controls.Add(Me._lblEmp_6)
        Me.Frame1.Controls.Add(Me._lblEmp_5)
        Me.Frame1.Controls.Add(Me._lblEmp_4)
        Me.Frame1.Controls.Add(Me._lblEmp_3)
        Me.Frame1.Controls.Add(Me._lblEmp_2)
        Me.Frame1.Controls.Add(Me._lblEmp_1)
        Me.Frame1.Controls.Add(Me._lblEmp_0)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.White
        Me.Frame1.Location = New System.Drawing.Point(50, 54)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(888, 491)
        Me.Frame1.TabIndex = 3
        '
        'chkRerun
        '
        Me.chkRerun.AutoSize = True
        Me.chkRerun.BackColor = System.Drawing.Color.Transparent
        Me.chkRerun.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRerun.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRerun.ForeColor = System.Drawing.Color.Gainsboro
        Me.chkRerun.Location = New System.Drawing.Point(32, 408)
        Me.chkRerun.Name = "chkRerun"
        Me.chkRerun.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRerun.Size = New System.Drawing.Size(832, 80)
        Me.chkRerun.TabIndex = 25
        Me.chkRerun.Text = resources.GetString("chkRerun.Text")
        Me.chkRerun.UseVisualStyleBackColor = False
        Me.chkRerun.Visible = False
        '
        'cmdGO
        '
        Me.cmdGO.BackColor = System.Drawing.Color.Transparent
        Me.cmdGO.BackgroundImage = My.Resources.Resources.go_off
        Me.cmdGO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdGO.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGO.FlatAppearance.BorderSize = 0
        Me.cmdGO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdGO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdGO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGO.Font = New System.Drawing.Font("Times New Roman", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGO.Location = New System.Drawing.Point(374, 42)
        Me.cmdGO.Name = "cmdGO"
        Me.cmdGO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGO.Size = New System.Drawing.Size(140, 43)
        Me.cmdGO.TabIndex = 26
        Me.cmdGO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGO.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(8, 8)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(113, 32)
        Me.Text2.TabIndex = 6
        Me.Text2.Text = "Text2"
        Me.Text2.Visible = False
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelArray1.SetIndex(Me._Label3_1, CType(1, Short))
        Me._Label3_1.Location = New System.Drawing.Point(306, 5)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(277, 24)
        Me._Label3_1.TabIndex = 24
        Me._Label3_1.Text = "Click GO to run Calibration"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Image3_7
        '
        Me._Image3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_7.Image = CType(resources.GetObject("_Image3_7.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_7, CType(7, Short))
        Me._Image3_7.Location = New System.Drawing.Point(533, 366)
        Me._Image3_7.Name = "_Image3_7"
        Me._Image3_7.Size = New System.Drawing.Size(23, 25)
        Me._Image3_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_7.TabIndex = 27
        Me._Image3_7.TabStop = False
        Me._Image3_7.Visible = False
        '
        '_Image3_6
        '
        Me._Image3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_6.Image = CType(resources.GetObject("_Image3_6.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_6, CType(6, Short))
        Me._Image3_6.Location = New System.Drawing.Point(533, 334)
        Me._Image3_6.Name = "_Image3_6"
        Me._Image3_6.Size = New System.Drawing.Size(23, 25)
        Me._Image3_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_6.TabIndex = 28
        Me._Image3_6.TabStop = False
        Me._Image3_6.Visible = False
        '
        '_Image3_5
        '
        Me._Image3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_5.Image = CType(resources.GetObject("_Image3_5.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_5, CType(5, Short))
        Me._Image3_5.Location = New System.Drawing.Point(533, 303)
        Me._Image3_5.Name = "_Image3_5"
        Me._Image3_5.Size = New System.Drawing.Size(23, 25)
        Me._Image3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_5.TabIndex = 29
        Me._Image3_5.TabStop = False
        Me._Image3_5.Visible = False
        '
        '_Image3_4
        '
        Me._Image3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_4.Image = CType(resources.GetObject("_Image3_4.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_4, CType(4, Short))
        Me._Image3_4.Location = New System.Drawing.Point(533, 271)
        Me._Image3_4.Name = "_Image3_4"
        Me._Image3_4.Size = New System.Drawing.Size(23, 25)
        Me._Image3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_4.TabIndex = 30
        Me._Image3_4.TabStop = False
        Me._Image3_4.Visible = False
        '
        '_Image3_3
        '
        Me._Image3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_3.Image = CType(resources.GetObject("_Image3_3.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_3, CType(3, Short))
        Me._Image3_3.Location = New System.Drawing.Point(533, 242)
        Me._Image3_3.Name = "_Image3_3"
        Me._Image3_3.Size = New System.Drawing.Size(23, 25)
        Me._Image3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_3.TabIndex = 31
        Me._Image3_3.TabStop = False
        Me._Image3_3.Visible = False
        '
        '_Image3_2
        '
        Me._Image3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_2.Image = CType(resources.GetObject("_Image3_2.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_2, CType(2, Short))
        Me._Image3_2.Location = New System.Drawing.Point(533, 206)
        Me._Image3_2.Name = "_Image3_2"
        Me._Image3_2.Size = New System.Drawing.Size(23, 25)
        Me._Image3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_2.TabIndex = 32
        Me._Image3_2.TabStop = False
        Me._Image3_2.Visible = False
        '
        '_Image3_1
        '
        Me._Image3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_1.Image = CType(resources.GetObject("_Image3_1.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_1, CType(1, Short))
        Me._Image3_1.Location = New System.Drawing.Point(533, 175)
        Me._Image3_1.Name = "_Image3_1"
        Me._Image3_1.Size = New System.Drawing.Size(23, 25)
        Me._Image3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_1.TabIndex = 33
        Me._Image3_1.TabStop = False
        Me._Image3_1.Visible = False
        '
        '_Image3_0
        '
        Me._Image3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image3_0.Image = CType(resources.GetObject("_Image3_0.Image"), System.Drawing.Image)
        Me.Image3.SetIndex(Me._Image3_0, CType(0, Short))
        Me._Image3_0.Location = New System.Drawing.Point(533, 143)
        Me._Image3_0.Name = "_Image3_0"
        Me._Image3_0.Size = New System.Drawing.Size(23, 25)
        Me._Image3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image3_0.TabIndex = 34
        Me._Image3_0.TabStop = False
        Me._Image3_0.Visible = False
        '
        '_Image1_7
        '
        Me._Image1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_7.Enabled = False
        Me._Image1_7.Image = CType(resources.GetObject("_Image1_7.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_7, CType(7, Short))
        Me._Image1_7.Location = New System.Drawing.Point(263, 366)
        Me._Image1_7.Name = "_Image1_7"
        Me._Image1_7.Size = New System.Drawing.Size(23, 25)
        Me._Image1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_7.TabIndex = 35
        Me._Image1_7.TabStop = False
        Me._Image1_7.Visible = False
        '
        '_Image1_6
        '
        Me._Image1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_6.Enabled = False
        Me._Image1_6.Image = CType(resources.GetObject("_Image1_6.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_6, CType(6, Short))
        Me._Image1_6.Location = New System.Drawing.Point(263, 334)
        Me._Image1_6.Name = "_Image1_6"
        Me._Image1_6.Size = New System.Drawing.Size(23, 25)
        Me._Image1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_6.TabIndex = 36
        Me._Image1_6.TabStop = False
        Me._Image1_6.Visible = False
        '
        '_Image1_5
        '
        Me._Image1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_5.Enabled = False
        Me._Image1_5.Image = CType(resources.GetObject("_Image1_5.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_5, CType(5, Short))
        Me._Image1_5.Location = New System.Drawing.Point(263, 302)
        Me._Image1_5.Name = "_Image1_5"
        Me._Image1_5.Size = New System.Drawing.Size(23, 25)
        Me._Image1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_5.TabIndex = 37
        Me._Image1_5.TabStop = False
        Me._Image1_5.Visible = False
        '
        '_Image1_4
        '
        Me._Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_4.Enabled = False
        Me._Image1_4.Image = CType(resources.GetObject("_Image1_4.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_4, CType(4, Short))
        Me._Image1_4.Location = New System.Drawing.Point(263, 270)
        Me._Image1_4.Name = "_Image1_4"
        Me._Image1_4.Size = New System.Drawing.Size(23, 25)
        Me._Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_4.TabIndex = 38
        Me._Image1_4.TabStop = False
        Me._Image1_4.Visible = False
        '
        '_Image1_3
        '
        Me._Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_3.Enabled = False
        Me._Image1_3.Image = CType(resources.GetObject("_Image1_3.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_3, CType(3, Short))
        Me._Image1_3.Location = New System.Drawing.Point(263, 239)
        Me._Image1_3.Name = "_Image1_3"
        Me._Image1_3.Size = New System.Drawing.Size(23, 25)
        Me._Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_3.TabIndex = 39
        Me._Image1_3.TabStop = False
        Me._Image1_3.Visible = False
        '
        '_Image1_2
        '
        Me._Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_2.Enabled = False
        Me._Image1_2.Image = CType(resources.GetObject("_Image1_2.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_2, CType(2, Short))
        Me._Image1_2.Location = New System.Drawing.Point(263, 208)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(23, 25)
        Me._Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_2.TabIndex = 40
        Me._Image1_2.TabStop = False
        Me._Image1_2.Visible = False
        '
        '_Image1_1
        '
        Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_1.Enabled = False
        Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_1, CType(1, Short))
        Me._Image1_1.Location = New System.Drawing.Point(263, 174)
        Me._Image1_1.Name = "_Image1_1"
        Me._Image1_1.Size = New System.Drawing.Size(23, 25)
        Me._Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_1.TabIndex = 41
        Me._Image1_1.TabStop = False
        Me._Image1_1.Visible = False
        '
        '_Image1_0
        '
        Me._Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_0.Enabled = False
        Me._Image1_0.Image = CType(resources.GetObject("_Image1_0.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_0, CType(0, Short))
        Me._Image1_0.Location = New System.Drawing.Point(263, 143)
        Me._Image1_0.Name = "_Image1_0"
        Me._Image1_0.Size = New System.Drawing.Size(23, 25)
        Me._Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_0.TabIndex = 42
        Me._Image1_0.TabStop = False
        Me._Image1_0.Visible = False
        '
        '_lbHH_7
        '
        Me._lbHH_7.AutoSize = True
        Me._lbHH_7.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_7.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_7, CType(7, Short))
        Me._lbHH_7.Location = New System.Drawing.Point(562, 372)
        Me._lbHH_7.Name = "_lbHH_7"
        Me._lbHH_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_7.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_7.TabIndex = 23
        Me._lbHH_7.Text = "NULL"
        Me._lbHH_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbHH_6
        '
        Me._lbHH_6.AutoSize = True
        Me._lbHH_6.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_6.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_6, CType(6, Short))
        Me._lbHH_6.Location = New System.Drawing.Point(562, 340)
        Me._lbHH_6.Name = "_lbHH_6"
        Me._lbHH_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_6.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_6.TabIndex = 22
        Me._lbHH_6.Text = "NULL"
        Me._lbHH_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbHH_5
        '
        Me._lbHH_5.AutoSize = True
        Me._lbHH_5.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_5.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_5, CType(5, Short))
        Me._lbHH_5.Location = New System.Drawing.Point(562, 308)
        Me._lbHH_5.Name = "_lbHH_5"
        Me._lbHH_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_5.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_5.TabIndex = 21
        Me._lbHH_5.Text = "NULL"
        Me._lbHH_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbHH_4
        '
        Me._lbHH_4.AutoSize = True
        Me._lbHH_4.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_4.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_4, CType(4, Short))
        Me._lbHH_4.Location = New System.Drawing.Point(562, 276)
        Me._lbHH_4.Name = "_lbHH_4"
        Me._lbHH_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_4.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_4.TabIndex = 20
        Me._lbHH_4.Text = "NULL"
        Me._lbHH_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbHH_3
        '
        Me._lbHH_3.AutoSize = True
        Me._lbHH_3.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_3.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_3, CType(3, Short))
        Me._lbHH_3.Location = New System.Drawing.Point(562, 244)
        Me._lbHH_3.Name = "_lbHH_3"
        Me._lbHH_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_3.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_3.TabIndex = 19
        Me._lbHH_3.Text = "NULL"
        Me._lbHH_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbHH_2
        '
        Me._lbHH_2.AutoSize = True
        Me._lbHH_2.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_2.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_2, CType(2, Short))
        Me._lbHH_2.Location = New System.Drawing.Point(562, 212)
        Me._lbHH_2.Name = "_lbHH_2"
        Me._lbHH_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_2.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_2.TabIndex = 18
        Me._lbHH_2.Text = "NULL"
        Me._lbHH_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbHH_1
        '
        Me._lbHH_1.AutoSize = True
        Me._lbHH_1.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_1.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_1, CType(1, Short))
        Me._lbHH_1.Location = New System.Drawing.Point(562, 180)
        Me._lbHH_1.Name = "_lbHH_1"
        Me._lbHH_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_1.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_1.TabIndex = 17
        Me._lbHH_1.Text = "NULL"
        Me._lbHH_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbHH_0
        '
        Me._lbHH_0.AutoSize = True
        Me._lbHH_0.BackColor = System.Drawing.Color.Transparent
        Me._lbHH_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbHH_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbHH_0.ForeColor = System.Drawing.Color.White
        Me.lbHH.SetIndex(Me._lbHH_0, CType(0, Short))
        Me._lbHH_0.Location = New System.Drawing.Point(562, 148)
        Me._lbHH_0.Name = "_lbHH_0"
        Me._lbHH_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbHH_0.Size = New System.Drawing.Size(53, 19)
        Me._lbHH_0.TabIndex = 16
        Me._lbHH_0.Text = "NULL"
        Me._lbHH_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_7
        '
        Me._lblEmp_7.AutoSize = True
        Me._lblEmp_7.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_7.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_7, CType(7, Short))
        Me._lblEmp_7.Location = New System.Drawing.Point(292, 372)
        Me._lblEmp_7.Name = "_lblEmp_7"
        Me._lblEmp_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_7.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_7.TabIndex = 15
        Me._lblEmp_7.Text = "NULL"
        Me._lblEmp_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_6
        '
        Me._lblEmp_6.AutoSize = True
        Me._lblEmp_6.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_6.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_6, CType(6, Short))
        Me._lblEmp_6.Location = New System.Drawing.Point(292, 340)
        Me._lblEmp_6.Name = "_lblEmp_6"
        Me._lblEmp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_6.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_6.TabIndex = 14
        Me._lblEmp_6.Text = "NULL"
        Me._lblEmp_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_5
        '
        Me._lblEmp_5.AutoSize = True
        Me._lblEmp_5.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_5.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_5, CType(5, Short))
        Me._lblEmp_5.Location = New System.Drawing.Point(292, 308)
        Me._lblEmp_5.Name = "_lblEmp_5"
        Me._lblEmp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_5.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_5.TabIndex = 13
        Me._lblEmp_5.Text = "NULL"
        Me._lblEmp_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_4
        '
        Me._lblEmp_4.AutoSize = True
        Me._lblEmp_4.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_4.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_4, CType(4, Short))
        Me._lblEmp_4.Location = New System.Drawing.Point(292, 276)
        Me._lblEmp_4.Name = "_lblEmp_4"
        Me._lblEmp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_4.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_4.TabIndex = 12
        Me._lblEmp_4.Text = "NULL"
        Me._lblEmp_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_3
        '
        Me._lblEmp_3.AutoSize = True
        Me._lblEmp_3.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_3.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_3, CType(3, Short))
        Me._lblEmp_3.Location = New System.Drawing.Point(292, 244)
        Me._lblEmp_3.Name = "_lblEmp_3"
        Me._lblEmp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_3.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_3.TabIndex = 11
        Me._lblEmp_3.Text = "NULL"
        Me._lblEmp_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_2
        '
        Me._lblEmp_2.AutoSize = True
        Me._lblEmp_2.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_2.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_2, CType(2, Short))
        Me._lblEmp_2.Location = New System.Drawing.Point(292, 212)
        Me._lblEmp_2.Name = "_lblEmp_2"
        Me._lblEmp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_2.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_2.TabIndex = 10
        Me._lblEmp_2.Text = "NULL"
        Me._lblEmp_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_1
        '
        Me._lblEmp_1.AutoSize = True
        Me._lblEmp_1.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_1.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_1, CType(1, Short))
        Me._lblEmp_1.Location = New System.Drawing.Point(292, 180)
        Me._lblEmp_1.Name = "_lblEmp_1"
        Me._lblEmp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_1.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_1.TabIndex = 9
        Me._lblEmp_1.Text = "NULL"
        Me._lblEmp_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblEmp_0
        '
        Me._lblEmp_0.AutoSize = True
        Me._lblEmp_0.BackColor = System.Drawing.Color.Transparent
        Me._lblEmp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEmp_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmp_0.ForeColor = System.Drawing.Color.White
        Me.lblEmp.SetIndex(Me._lblEmp_0, CType(0, Short))
        Me._lblEmp_0.Location = New System.Drawing.Point(292, 148)
        Me._lblEmp_0.Name = "_lblEmp_0"
        Me._lblEmp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEmp_0.Size = New System.Drawing.Size(53, 19)
        Me._lblEmp_0.TabIndex = 8
        Me._lblEmp_0.Text = "NULL"
        Me._lblEmp_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(159, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(570, 24)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Employment and Household Calibration Category Types"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.LabelArray1.SetIndex(Me._Label3_2, CType(2, Short))
        Me._Label3_2.Location = New System.Drawing.Point(247, 17)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(494, 34)
        Me._Label3_2.TabIndex = 4
        Me._Label3_2.Text = "Model Calibration Preparation Unit"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'lbl_active_button
        '
        Me.lbl_active_button.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_active_button.ForeColor = System.Drawing.Color.White
        Me.lbl_active_button.Location = New System.Drawing.Point(2000, 2000)
        Me.lbl_active_button.Name = "lbl_active_button"
        Me.lbl_active_button.Size = New System.Drawing.Size(556, 81)
        Me.lbl_active_button.TabIndex = 43
        Me.lbl_active_button.Text = "NULL"
        Me.lbl_active_button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P6_18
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
        Me.ForeColor = System.Drawing.Color.Gainsboro
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "P6_18"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P6.18"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._Image3_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image3_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArray1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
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
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents cmdGO As System.Windows.Forms.Button
    Public WithEvents chkRerun As System.Windows.Forms.CheckBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents LabelArray1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _Image3_7 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents _Image3_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Image3_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Image3_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Image3_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Image3_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Image3_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Image3_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_7 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents _Image1_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents _lbHH_7 As System.Windows.Forms.Label
    Public WithEvents lbHH As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _lbHH_6 As System.Windows.Forms.Label
    Public WithEvents _lbHH_5 As System.Windows.Forms.Label
    Public WithEvents _lbHH_4 As System.Windows.Forms.Label
    Public WithEvents _lbHH_3 As System.Windows.Forms.Label
    Public WithEvents _lbHH_2 As System.Windows.Forms.Label
    Public WithEvents _lbHH_1 As System.Windows.Forms.Label
    Public WithEvents _lbHH_0 As System.Windows.Forms.Label
    Public WithEvents _lblEmp_7 As System.Windows.Forms.Label
    Public WithEvents lblEmp As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _lblEmp_6 As System.Windows.Forms.Label
    Public WithEvents _lblEmp_5 As System.Windows.Forms.Label
    Public WithEvents _lblEmp_4 As System.Windows.Forms.Label
    Public WithEvents _lblEmp_3 As System.Windows.Forms.Label
    Public WithEvents _lblEmp_2 As System.Windows.Forms.Label
    Public WithEvents _lblEmp_1 As System.Windows.Forms.Label
    Public WithEvents _lblEmp_0 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_active_button As System.Windows.Forms.Label
End Class
