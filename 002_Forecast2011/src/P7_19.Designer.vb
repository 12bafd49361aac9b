<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_19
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P7_19))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.lblYear = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._txtTopImp_15 = New System.Windows.Forms.TextBox
        Me._txtTopImp_14 = New System.Windows.Forms.TextBox
        Me._txtTopImp_13 = New System.Windows.Forms.TextBox
        Me._txtTopImp_12 = New System.Windows.Forms.TextBox
        Me._txtTopImp_11 = New System.Windows.Forms.TextBox
        Me._txtTopImp_10 = New System.Windows.Forms.TextBox
        Me._txtTopImp_9 = New System.Windows.Forms.TextBox
        Me._txtTopImp_8 = New System.Windows.Forms.TextBox
        Me._txtTopImp_7 = New System.Windows.Forms.TextBox
        Me._txtTopImp_6 = New System.Windows.Forms.TextBox
        Me._txtTopImp_5 = New System.Windows.Forms.TextBox
        Me._txtTopImp_4 = New System.Windows.Forms.TextBox
        Me._txtTopImp_3 = New System.Windows.Forms.TextBox
        Me._txtTopImp_2 = New System.Windows.Forms.TextBox
        Me._txtTopImp_1 = New System.Windows.Forms.TextBox
        Me._txtTopImp_0 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_15 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_14 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_13 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_12 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_11 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_10 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_9 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_8 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_7 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_6 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_5 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_4 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_3 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_2 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_1 = New System.Windows.Forms.TextBox
        Me._txtBottomImp_0 = New System.Windows.Forms.TextBox
        Me._txtImp_2 = New System.Windows.Forms.TextBox
        Me._txtImp_1 = New System.Windows.Forms.TextBox
        Me._txtImp_0 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblBaseline = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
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
        Me.txtImp = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtTopImp = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtBottomImp = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTopImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBottomImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.lblYear)
        Me.pnlBackground.Controls.Add(Me.Frame1)
        Me.pnlBackground.Controls.Add(Me._Label3_3)
        Me.pnlBackground.Controls.Add(Me._Label3_1)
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
        Me.lblYear.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.Color.White
        Me.lblYear.Location = New System.Drawing.Point(621, 105)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear.Size = New System.Drawing.Size(110, 34)
        Me.lblYear.TabIndex = 47
        Me.lblYear.Text = "year??"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me._txtTopImp_15)
        Me.Frame1.Controls.Add(Me._txtTopImp_14)
        Me.Frame1.Controls.Add(Me._txtTopImp_13)
        Me.Frame1.Controls.Add(Me._txtTopImp_12)
        Me.Frame1.Controls.Add(Me._txtTopImp_11)
        Me.Frame1.Controls.Add(Me._txtTopImp_10)
        Me.Frame1.Controls.Add(Me._txtTopImp_9)
        Me.Frame1.Controls.Add(Me._txtTopImp_8)
        Me.Frame1.Controls.Add(Me._txtTopImp_7)
        Me.Frame1.Controls.Add(Me._txtTopImp_6)
        Me.Frame1.Controls.Add(Me._txtTopImp_5)
        Me.Frame1.Controls.Add(Me._txtTopImp_4)
        Me.Frame1.Controls.Add(Me._txtTopImp_3)
        Me.Frame1.Controls.Add(Me._txtTopImp_2)
        Me.Frame1.Controls.Add(Me._txtTopImp_1)
        Me.Frame1.Controls.Add(Me._txtTopImp_0)
        Me.Frame1.Controls.Add(Me._txtBottomImp_15)
        Me.Frame1.Controls.Add(Me._txtBottomImp_14)
        Me.Frame1.Controls.Add(Me._txtBottomImp_13)
        Me.Frame1.Controls.Add(Me._txtBottomImp_12)
        Me.Frame1.Controls.Add(Me._txtBottomImp_11)
        Me.Frame1.Controls.Add(Me._txtBottomImp_10)
        Me.Frame1.Controls.Add(Me._txtBottomImp_9)
        Me.Frame1.Controls.Add(Me._txtBottomImp_8)
        Me.Frame1.Controls.Add(Me._txtBottomImp_7)
        Me.Frame1.Controls.Add(Me._txtBottomImp_6)
        Me.Frame1.Controls.Add(Me._txtBottomImp_5)
        Me.Frame1.Controls.Add(Me._txtBottomImp_4)
        Me.Frame1.Controls.Add(Me._txtBottomImp_3)
        Me.Frame1.Controls.Add(Me._txtBottomImp_2)
        Me.Frame1.Controls.Add(Me._txtBottomImp_1)
        Me.Frame1.Controls.Add(Me._txtBottomImp_0)
        Me.Frame1.Controls.Add(Me._txtImp_2)
        Me.Frame1.Controls.Add(Me._txtImp_1)
        Me.Frame1.Controls.Add(Me._txtImp_0)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.lblBaseline)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.White
        Me.Frame1.Location = New System.Drawing.Point(53, 160)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(883, 366)
        Me.Frame1.TabIndex = 51
        '
        '_txtTopImp_15
        '
        Me._txtTopImp_15.AcceptsReturn = True
        Me._txtTopImp_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_15, CType(15, Short))
        Me._txtTopImp_15.Location = New System.Drawing.Point(328, 320)
        Me._txtTopImp_15.MaxLength = 0
        Me._txtTopImp_15.Name = "_txtTopImp_15"
        Me._txtTopImp_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_15.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_15.TabIndex = 30
        '
        '_txtTopImp_14
        '
        Me._txtTopImp_14.AcceptsReturn = True
        Me._txtTopImp_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_14, CType(14, Short))
        Me._txtTopImp_14.Location = New System.Drawing.Point(240, 320)
        Me._txtTopImp_14.MaxLength = 0
        Me._txtTopImp_14.Name = "_txtTopImp_14"
        Me._txtTopImp_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_14.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_14.TabIndex = 29
        '
        '_txtTopImp_13
        '
        Me._txtTopImp_13.AcceptsReturn = True
        Me._txtTopImp_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_13, CType(13, Short))
        Me._txtTopImp_13.Location = New System.Drawing.Point(152, 320)
        Me._txtTopImp_13.MaxLength = 0
        Me._txtTopImp_13.Name = "_txtTopImp_13"
        Me._txtTopImp_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_13.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_13.TabIndex = 28
        '
        '_txtTopImp_12
        '
        Me._txtTopImp_12.AcceptsReturn = True
        Me._txtTopImp_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_12, CType(12, Short))
        Me._txtTopImp_12.Location = New System.Drawing.Point(64, 320)
        Me._txtTopImp_12.MaxLength = 0
        Me._txtTopImp_12.Name = "_txtTopImp_12"
        Me._txtTopImp_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_12.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_12.TabIndex = 27
        '
        '_txtTopImp_11
        '
        Me._txtTopImp_11.AcceptsReturn = True
        Me._txtTopImp_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_11, CType(11, Short))
        Me._txtTopImp_11.Location = New System.Drawing.Point(328, 294)
        Me._txtTopImp_11.MaxLength = 0
        Me._txtTopImp_11.Name = "_txtTopImp_11"
        Me._txtTopImp_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_11.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_11.TabIndex = 26
        '
        '_txtTopImp_10
        '
        Me._txtTopImp_10.AcceptsReturn = True
        Me._txtTopImp_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_10, CType(10, Short))
        Me._txtTopImp_10.Location = New System.Drawing.Point(240, 294)
        Me._txtTopImp_10.MaxLength = 0
        Me._txtTopImp_10.Name = "_txtTopImp_10"
        Me._txtTopImp_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_10.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_10.TabIndex = 25
        '
        '_txtTopImp_9
        '
        Me._txtTopImp_9.AcceptsReturn = True
        Me._txtTopImp_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_9, CType(9, Short))
        Me._txtTopImp_9.Location = New System.Drawing.Point(152, 294)
        Me._txtTopImp_9.MaxLength = 0
        Me._txtTopImp_9.Name = "_txtTopImp_9"
        Me._txtTopImp_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_9.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_9.TabIndex = 24
        '
        '_txtTopImp_8
        '
        Me._txtTopImp_8.AcceptsReturn = True
        Me._txtTopImp_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_8, CType(8, Short))
        Me._txtTopImp_8.Location = New System.Drawing.Point(64, 294)
        Me._txtTopImp_8.MaxLength = 0
        Me._txtTopImp_8.Name = "_txtTopImp_8"
        Me._txtTopImp_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_8.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_8.TabIndex = 23
        '
        '_txtTopImp_7
        '
        Me._txtTopImp_7.AcceptsReturn = True
        Me._txtTopImp_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_7, CType(7, Short))
        Me._txtTopImp_7.Location = New System.Drawing.Point(328, 268)
        Me._txtTopImp_7.MaxLength = 0
        Me._txtTopImp_7.Name = "_txtTopImp_7"
        Me._txtTopImp_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_7.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_7.TabIndex = 22
        '
        '_txtTopImp_6
        '
        Me._txtTopImp_6.AcceptsReturn = True
        Me._txtTopImp_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_6, CType(6, Short))
        Me._txtTopImp_6.Location = New System.Drawing.Point(240, 268)
        Me._txtTopImp_6.MaxLength = 0
        Me._txtTopImp_6.Name = "_txtTopImp_6"
        Me._txtTopImp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_6.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_6.TabIndex = 21
        '
        '_txtTopImp_5
        '
        Me._txtTopImp_5.AcceptsReturn = True
        Me._txtTopImp_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_5, CType(5, Short))
        Me._txtTopImp_5.Location = New System.Drawing.Point(152, 268)
        Me._txtTopImp_5.MaxLength = 0
        Me._txtTopImp_5.Name = "_txtTopImp_5"
        Me._txtTopImp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_5.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_5.TabIndex = 20
        '
        '_txtTopImp_4
        '
        Me._txtTopImp_4.AcceptsReturn = True
        Me._txtTopImp_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_4, CType(4, Short))
        Me._txtTopImp_4.Location = New System.Drawing.Point(64, 268)
        Me._txtTopImp_4.MaxLength = 0
        Me._txtTopImp_4.Name = "_txtTopImp_4"
        Me._txtTopImp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_4.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_4.TabIndex = 19
        '
        '_txtTopImp_3
        '
        Me._txtTopImp_3.AcceptsReturn = True
        Me._txtTopImp_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_3, CType(3, Short))
        Me._txtTopImp_3.Location = New System.Drawing.Point(328, 242)
        Me._txtTopImp_3.MaxLength = 0
        Me._txtTopImp_3.Name = "_txtTopImp_3"
        Me._txtTopImp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_3.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_3.TabIndex = 18
        '
        '_txtTopImp_2
        '
        Me._txtTopImp_2.AcceptsReturn = True
        Me._txtTopImp_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_2, CType(2, Short))
        Me._txtTopImp_2.Location = New System.Drawing.Point(240, 242)
        Me._txtTopImp_2.MaxLength = 0
        Me._txtTopImp_2.Name = "_txtTopImp_2"
        Me._txtTopImp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_2.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_2.TabIndex = 17
        '
        '_txtTopImp_1
        '
        Me._txtTopImp_1.AcceptsReturn = True
        Me._txtTopImp_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_1, CType(1, Short))
        Me._txtTopImp_1.Location = New System.Drawing.Point(152, 242)
        Me._txtTopImp_1.MaxLength = 0
        Me._txtTopImp_1.Name = "_txtTopImp_1"
        Me._txtTopImp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_1.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_1.TabIndex = 16
        '
        '_txtTopImp_0
        '
        Me._txtTopImp_0.AcceptsReturn = True
        Me._txtTopImp_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtTopImp_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTopImp_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTopImp_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTopImp.SetIndex(Me._txtTopImp_0, CType(0, Short))
        Me._txtTopImp_0.Location = New System.Drawing.Point(64, 242)
        Me._txtTopImp_0.MaxLength = 0
        Me._txtTopImp_0.Name = "_txtTopImp_0"
        Me._txtTopImp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTopImp_0.Size = New System.Drawing.Size(89, 26)
        Me._txtTopImp_0.TabIndex = 15
        '
        '_txtBottomImp_15
        '
        Me._txtBottomImp_15.AcceptsReturn = True
        Me._txtBottomImp_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_15, CType(15, Short))
        Me._txtBottomImp_15.Location = New System.Drawing.Point(728, 320)
        Me._txtBottomImp_15.MaxLength = 0
        Me._txtBottomImp_15.Name = "_txtBottomImp_15"
        Me._txtBottomImp_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_15.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_15.TabIndex = 46
        '
        '_txtBottomImp_14
        '
        Me._txtBottomImp_14.AcceptsReturn = True
        Me._txtBottomImp_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_14, CType(14, Short))
        Me._txtBottomImp_14.Location = New System.Drawing.Point(640, 320)
        Me._txtBottomImp_14.MaxLength = 0
        Me._txtBottomImp_14.Name = "_txtBottomImp_14"
        Me._txtBottomImp_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_14.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_14.TabIndex = 45
        '
        '_txtBottomImp_13
        '
        Me._txtBottomImp_13.AcceptsReturn = True
        Me._txtBottomImp_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_13, CType(13, Short))
        Me._txtBottomImp_13.Location = New System.Drawing.Point(552, 320)
        Me._txtBottomImp_13.MaxLength = 0
        Me._txtBottomImp_13.Name = "_txtBottomImp_13"
        Me._txtBottomImp_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_13.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_13.TabIndex = 44
        '
        '_txtBottomImp_12
        '
        Me._txtBottomImp_12.AcceptsReturn = True
        Me._txtBottomImp_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_12, CType(12, Short))
        Me._txtBottomImp_12.Location = New System.Drawing.Point(464, 320)
        Me._txtBottomImp_12.MaxLength = 0
        Me._txtBottomImp_12.Name = "_txtBottomImp_12"
        Me._txtBottomImp_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_12.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_12.TabIndex = 43
        '
        '_txtBottomImp_11
        '
        Me._txtBottomImp_11.AcceptsReturn = True
        Me._txtBottomImp_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_11, CType(11, Short))
        Me._txtBottomImp_11.Location = New System.Drawing.Point(728, 294)
        Me._txtBottomImp_11.MaxLength = 0
        Me._txtBottomImp_11.Name = "_txtBottomImp_11"
        Me._txtBottomImp_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_11.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_11.TabIndex = 42
        '
        '_txtBottomImp_10
        '
        Me._txtBottomImp_10.AcceptsReturn = True
        Me._txtBottomImp_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_10, CType(10, Short))
        Me._txtBottomImp_10.Location = New System.Drawing.Point(640, 294)
        Me._txtBottomImp_10.MaxLength = 0
        Me._txtBottomImp_10.Name = "_txtBottomImp_10"
        Me._txtBottomImp_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_10.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_10.TabIndex = 41
        '
        '_txtBottomImp_9
        '
        Me._txtBottomImp_9.AcceptsReturn = True
        Me._txtBottomImp_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_9, CType(9, Short))
        Me._txtBottomImp_9.Location = New System.Drawing.Point(552, 294)
        Me._txtBottomImp_9.MaxLength = 0
        Me._txtBottomImp_9.Name = "_txtBottomImp_9"
        Me._txtBottomImp_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_9.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_9.TabIndex = 40
        '
        '_txtBottomImp_8
        '
        Me._txtBottomImp_8.AcceptsReturn = True
        Me._txtBottomImp_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_8, CType(8, Short))
        Me._txtBottomImp_8.Location = New System.Drawing.Point(464, 294)
        Me._txtBottomImp_8.MaxLength = 0
        Me._txtBottomImp_8.Name = "_txtBottomImp_8"
        Me._txtBottomImp_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_8.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_8.TabIndex = 39
        '
        '_txtBottomImp_7
        '
        Me._txtBottomImp_7.AcceptsReturn = True
        Me._txtBottomImp_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_7, CType(7, Short))
        Me._txtBottomImp_7.Location = New System.Drawing.Point(728, 268)
        Me._txtBottomImp_7.MaxLength = 0
        Me._txtBottomImp_7.Name = "_txtBottomImp_7"
        Me._txtBottomImp_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_7.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_7.TabIndex = 38
        '
        '_txtBottomImp_6
        '
        Me._txtBottomImp_6.AcceptsReturn = True
        Me._txtBottomImp_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_6, CType(6, Short))
        Me._txtBottomImp_6.Location = New System.Drawing.Point(640, 268)
        Me._txtBottomImp_6.MaxLength = 0
        Me._txtBottomImp_6.Name = "_txtBottomImp_6"
        Me._txtBottomImp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_6.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_6.TabIndex = 37
        '
        '_txtBottomImp_5
        '
        Me._txtBottomImp_5.AcceptsReturn = True
        Me._txtBottomImp_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_5, CType(5, Short))
        Me._txtBottomImp_5.Location = New System.Drawing.Point(552, 268)
        Me._txtBottomImp_5.MaxLength = 0
        Me._txtBottomImp_5.Name = "_txtBottomImp_5"
        Me._txtBottomImp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_5.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_5.TabIndex = 36
        '
        '_txtBottomImp_4
        '
        Me._txtBottomImp_4.AcceptsReturn = True
        Me._txtBottomImp_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_4, CType(4, Short))
        Me._txtBottomImp_4.Location = New System.Drawing.Point(464, 268)
        Me._txtBottomImp_4.MaxLength = 0
        Me._txtBottomImp_4.Name = "_txtBottomImp_4"
        Me._txtBottomImp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_4.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_4.TabIndex = 35
        '
        '_txtBottomImp_3
        '
        Me._txtBottomImp_3.AcceptsReturn = True
        Me._txtBottomImp_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_3, CType(3, Short))
        Me._txtBottomImp_3.Location = New System.Drawing.Point(728, 242)
        Me._txtBottomImp_3.MaxLength = 0
        Me._txtBottomImp_3.Name = "_txtBottomImp_3"
        Me._txtBottomImp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_3.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_3.TabIndex = 34
        '
        '_txtBottomImp_2
        '
        Me._txtBottomImp_2.AcceptsReturn = True
        Me._txtBottomImp_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_2, CType(2, Short))
        Me._txtBottomImp_2.Location = New System.Drawing.Point(640, 242)
        Me._txtBottomImp_2.MaxLength = 0
        Me._txtBottomImp_2.Name = "_txtBottomImp_2"
        Me._txtBottomImp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_2.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_2.TabIndex = 33
        '
        '_txtBottomImp_1
        '
        Me._txtBottomImp_1.AcceptsReturn = True
        Me._txtBottomImp_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_1, CType(1, Short))
        Me._txtBottomImp_1.Location = New System.Drawing.Point(552, 242)
        Me._txtBottomImp_1.MaxLength = 0
        Me._txtBottomImp_1.Name = "_txtBottomImp_1"
        Me._txtBottomImp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_1.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_1.TabIndex = 32
        '
        '_txtBottomImp_0
        '
        Me._txtBottomImp_0.AcceptsReturn = True
        Me._txtBottomImp_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottomImp_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottomImp_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottomImp_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottomImp.SetIndex(Me._txtBottomImp_0, CType(0, Short))
        Me._txtBottomImp_0.Location = New System.Drawing.Point(464, 242)
        Me._txtBottomImp_0.MaxLength = 0
        Me._txtBottomImp_0.Name = "_txtBottomImp_0"
        Me._txtBottomImp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottomImp_0.Size = New System.Drawing.Size(89, 26)
        Me._txtBottomImp_0.TabIndex = 31
        '
        '_txtImp_2
        '
        Me._txtImp_2.AcceptsReturn = True
        Me._txtImp_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtImp_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtImp_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtImp_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImp.SetIndex(Me._txtImp_2, CType(2, Short))
        Me._txtImp_2.Location = New System.Drawing.Point(629, 82)
        Me._txtImp_2.MaxLength = 0
        Me._txtImp_2.Name = "_txtImp_2"
        Me._txtImp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtImp_2.Size = New System.Drawing.Size(89, 26)
        Me._txtImp_2.TabIndex = 14
        '
        '_txtImp_1
        '
        Me._txtImp_1.AcceptsReturn = True
        Me._txtImp_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtImp_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtImp_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtImp_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImp.SetIndex(Me._txtImp_1, CType(1, Short))
        Me._txtImp_1.Location = New System.Drawing.Point(629, 50)
        Me._txtImp_1.MaxLength = 0
        Me._txtImp_1.Name = "_txtImp_1"
        Me._txtImp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtImp_1.Size = New System.Drawing.Size(89, 26)
        Me._txtImp_1.TabIndex = 13
        '
        '_txtImp_0
        '
        Me._txtImp_0.AcceptsReturn = True
        Me._txtImp_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtImp_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtImp_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtImp_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImp.SetIndex(Me._txtImp_0, CType(0, Short))
        Me._txtImp_0.Location = New System.Drawing.Point(629, 18)
        Me._txtImp_0.MaxLength = 0
        Me._txtImp_0.Name = "_txtImp_0"
        Me._txtImp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtImp_0.Size = New System.Drawing.Size(89, 26)
        Me._txtImp_0.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(472, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(346, 96)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Bottom 4X4 Travel Impedances:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter the bottom right corner 4x4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of your travel impedance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "table (matrix)."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label4.Location = New System.Drawing.Point(64, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(295, 96)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Top 4X4 Travel Impedances:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter the top left corner 4x4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "of your travel impedance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "table (matrix)."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(165, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(418, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Largest Zone-to-Zone Travel Impedance "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(165, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(427, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Smallest Zone-to-Zone Travel Impedance "
        '
        'lblBaseline
        '
        Me.lblBaseline.AutoSize = True
        Me.lblBaseline.BackColor = System.Drawing.Color.Transparent
        Me.lblBaseline.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaseline.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseline.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblBaseline.Location = New System.Drawing.Point(165, 18)
        Me.lblBaseline.Name = "lblBaseline"
        Me.lblBaseline.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaseline.Size = New System.Drawing.Size(425, 24)
        Me.lblBaseline.TabIndex = 3
        Me.lblBaseline.Text = "Average Zone-to-Zone Travel Impedance "
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.Color.Black
        Me._Label3_3.Location = New System.Drawing.Point(214, 21)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(560, 41)
        Me._Label3_3.TabIndex = 50
        Me._Label3_3.Text = "Forecast Year Travel Impedances"
        Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me._Label3_1.Location = New System.Drawing.Point(234, 72)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(520, 68)
        Me._Label3_1.TabIndex = 1
        Me._Label3_1.Text = "Please enter the following values for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your impedance file dated             "
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.btnNext.BackgroundImage = My.Resources.next_off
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
        Me.btnExit.BackgroundImage = My.Resources.exit_off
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
        Me.btnOK.BackgroundImage = My.Resources.ok_off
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
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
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
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off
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
        'txtImp
        '
        '
        'txtTopImp
        '
        '
        'txtBottomImp
        '
        '
        'P7_19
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
        Me.Name = "P7_19"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P7.19"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTopImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBottomImp, System.ComponentModel.ISupportInitialize).EndInit()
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
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents _txtTopImp_15 As System.Windows.Forms.TextBox
    Public WithEvents txtTopImp As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents _txtTopImp_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtTopImp_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_15 As System.Windows.Forms.TextBox
    Public WithEvents txtBottomImp As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents _txtBottomImp_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottomImp_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtImp_2 As System.Windows.Forms.TextBox
    Public WithEvents txtImp As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents _txtImp_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtImp_0 As System.Windows.Forms.TextBox
    Public WithEvents lblYear As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblBaseline As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
End Class
