<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_8_4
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P7_8_4))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.Frame2 = New System.Windows.Forms.Panel
        Me._txtReport_68 = New System.Windows.Forms.TextBox
        Me._txtReport_67 = New System.Windows.Forms.TextBox
        Me._txtReport_66 = New System.Windows.Forms.TextBox
        Me._txtReport_65 = New System.Windows.Forms.TextBox
        Me._txtReport_64 = New System.Windows.Forms.TextBox
        Me._txtReport_63 = New System.Windows.Forms.TextBox
        Me._txtReport_69 = New System.Windows.Forms.TextBox
        Me._txtReport_62 = New System.Windows.Forms.TextBox
        Me._txtReport_61 = New System.Windows.Forms.TextBox
        Me._txtReport_60 = New System.Windows.Forms.TextBox
        Me._txtReport_59 = New System.Windows.Forms.TextBox
        Me._txtReport_58 = New System.Windows.Forms.TextBox
        Me._txtReport_57 = New System.Windows.Forms.TextBox
        Me._txtReport_56 = New System.Windows.Forms.TextBox
        Me._txtReport_55 = New System.Windows.Forms.TextBox
        Me._txtReport_54 = New System.Windows.Forms.TextBox
        Me._txtReport_53 = New System.Windows.Forms.TextBox
        Me._txtReport_52 = New System.Windows.Forms.TextBox
        Me._txtReport_51 = New System.Windows.Forms.TextBox
        Me._txtReport_50 = New System.Windows.Forms.TextBox
        Me._txtReport_49 = New System.Windows.Forms.TextBox
        Me._txtReport_48 = New System.Windows.Forms.TextBox
        Me._txtReport_47 = New System.Windows.Forms.TextBox
        Me._txtReport_46 = New System.Windows.Forms.TextBox
        Me._txtReport_45 = New System.Windows.Forms.TextBox
        Me._txtReport_44 = New System.Windows.Forms.TextBox
        Me._txtReport_43 = New System.Windows.Forms.TextBox
        Me._txtReport_42 = New System.Windows.Forms.TextBox
        Me._txtReport_41 = New System.Windows.Forms.TextBox
        Me._txtReport_40 = New System.Windows.Forms.TextBox
        Me._txtReport_39 = New System.Windows.Forms.TextBox
        Me._txtReport_38 = New System.Windows.Forms.TextBox
        Me._txtReport_37 = New System.Windows.Forms.TextBox
        Me._txtReport_36 = New System.Windows.Forms.TextBox
        Me._txtReport_35 = New System.Windows.Forms.TextBox
        Me._txtReport_34 = New System.Windows.Forms.TextBox
        Me._txtReport_33 = New System.Windows.Forms.TextBox
        Me._txtReport_32 = New System.Windows.Forms.TextBox
        Me._txtReport_31 = New System.Windows.Forms.TextBox
        Me._txtReport_30 = New System.Windows.Forms.TextBox
        Me._txtReport_29 = New System.Windows.Forms.TextBox
        Me._txtReport_28 = New System.Windows.Forms.TextBox
        Me._txtReport_27 = New System.Windows.Forms.TextBox
        Me._txtReport_26 = New System.Windows.Forms.TextBox
        Me._txtReport_25 = New System.Windows.Forms.TextBox
        Me._txtReport_24 = New System.Windows.Forms.TextBox
        Me._txtReport_23 = New System.Windows.Forms.TextBox
        Me._txtReport_22 = New System.Windows.Forms.TextBox
        Me._txtReport_21 = New System.Windows.Forms.TextBox
        Me._txtReport_20 = New System.Windows.Forms.TextBox
        Me._txtReport_19 = New System.Windows.Forms.TextBox
        Me._txtReport_18 = New System.Windows.Forms.TextBox
        Me._txtReport_17 = New System.Windows.Forms.TextBox
        Me._txtReport_16 = New System.Windows.Forms.TextBox
        Me._txtReport_15 = New System.Windows.Forms.TextBox
        Me._txtReport_14 = New System.Windows.Forms.TextBox
        Me._txtReport_13 = New System.Windows.Forms.TextBox
        Me._txtReport_12 = New System.Windows.Forms.TextBox
        Me._txtReport_11 = New System.Windows.Forms.TextBox
        Me._txtReport_10 = New System.Windows.Forms.TextBox
        Me._txtReport_9 = New System.Windows.Forms.TextBox
        Me._txtFcst_5 = New System.Windows.Forms.TextBox
        Me._txtFcst_4 = New System.Windows.Forms.TextBox
        Me._txtFcst_3 = New System.Windows.Forms.TextBox
        Me._txtFcst_2 = New System.Windows.Forms.TextBox
        Me._txtFcst_1 = New System.Windows.Forms.TextBox
        Me._txtFcst_0 = New System.Windows.Forms.TextBox
        Me._txtReport_0 = New System.Windows.Forms.TextBox
        Me._txtReport_1 = New System.Windows.Forms.TextBox
        Me._txtReport_2 = New System.Windows.Forms.TextBox
        Me._txtReport_3 = New System.Windows.Forms.TextBox
        Me._txtReport_4 = New System.Windows.Forms.TextBox
        Me._txtReport_5 = New System.Windows.Forms.TextBox
        Me._txtReport_6 = New System.Windows.Forms.TextBox
        Me._txtReport_7 = New System.Windows.Forms.TextBox
        Me._txtReport_8 = New System.Windows.Forms.TextBox
        Me._Label3_18 = New System.Windows.Forms.Label
        Me._Label3_4 = New System.Windows.Forms.Label
        Me.lblPolicy = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._Label3_6 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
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
        Me.txtFcst = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtReport = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFcst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Frame2)
        Me.pnlBackground.Controls.Add(Me.lblPolicy)
        Me.pnlBackground.Controls.Add(Me._Label3_0)
        Me.pnlBackground.Controls.Add(Me._Label3_6)
        Me.pnlBackground.Controls.Add(Me._Label3_1)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me._txtReport_68)
        Me.Frame2.Controls.Add(Me._txtReport_67)
        Me.Frame2.Controls.Add(Me._txtReport_66)
        Me.Frame2.Controls.Add(Me._txtReport_65)
        Me.Frame2.Controls.Add(Me._txtReport_64)
        Me.Frame2.Controls.Add(Me._txtReport_63)
        Me.Frame2.Controls.Add(Me._txtReport_69)
        Me.Frame2.Controls.Add(Me._txtReport_62)
        Me.Frame2.Controls.Add(Me._txtReport_61)
        Me.Frame2.Controls.Add(Me._txtReport_60)
        Me.Frame2.Controls.Add(Me._txtReport_59)
        Me.Frame2.Controls.Add(Me._txtReport_58)
        Me.Frame2.Controls.Add(Me._txtReport_57)
        Me.Frame2.Controls.Add(Me._txtReport_56)
        Me.Frame2.Controls.Add(Me._txtReport_55)
        Me.Frame2.Controls.Add(Me._txtReport_54)
        Me.Frame2.Controls.Add(Me._txtReport_53)
        Me.Frame2.Controls.Add(Me._txtReport_52)
        Me.Frame2.Controls.Add(Me._txtReport_51)
        Me.Frame2.Controls.Add(Me._txtReport_50)
        Me.Frame2.Controls.Add(Me._txtReport_49)
        Me.Frame2.Controls.Add(Me._txtReport_48)
        Me.Frame2.Controls.Add(Me._txtReport_47)
        Me.Frame2.Controls.Add(Me._txtReport_46)
        Me.Frame2.Controls.Add(Me._txtReport_45)
        Me.Frame2.Controls.Add(Me._txtReport_44)
        Me.Frame2.Controls.Add(Me._txtReport_43)
        Me.Frame2.Controls.Add(Me._txtReport_42)
        Me.Frame2.Controls.Add(Me._txtReport_41)
        Me.Frame2.Controls.Add(Me._txtReport_40)
        Me.Frame2.Controls.Add(Me._txtReport_39)
        Me.Frame2.Controls.Add(Me._txtReport_38)
        Me.Frame2.Controls.Add(Me._txtReport_37)
        Me.Frame2.Controls.Add(Me._txtReport_36)
        Me.Frame2.Controls.Add(Me._txtReport_35)
        Me.Frame2.Controls.Add(Me._txtReport_34)
        Me.Frame2.Controls.Add(Me._txtReport_33)
        Me.Frame2.Controls.Add(Me._txtReport_32)
        Me.Frame2.Controls.Add(Me._txtReport_31)
        Me.Frame2.Controls.Add(Me._txtReport_30)
        Me.Frame2.Controls.Add(Me._txtReport_29)
        Me.Frame2.Controls.Add(Me._txtReport_28)
        Me.Frame2.Controls.Add(Me._txtReport_27)
        Me.Frame2.Controls.Add(Me._txtReport_26)
        Me.Frame2.Controls.Add(Me._txtReport_25)
        Me.Frame2.Controls.Add(Me._txtReport_24)
        Me.Frame2.Controls.Add(Me._txtReport_23)
        Me.Frame2.Controls.Add(Me._txtReport_22)
        Me.Frame2.Controls.Add(Me._txtReport_21)
        Me.Frame2.Controls.Add(Me._txtReport_20)
        Me.Frame2.Controls.Add(Me._txtReport_19)
        Me.Frame2.Controls.Add(Me._txtReport_18)
        Me.Frame2.Controls.Add(Me._txtReport_17)
        Me.Frame2.Controls.Add(Me._txtReport_16)
        Me.Frame2.Controls.Add(Me._txtReport_15)
        Me.Frame2.Controls.Add(Me._txtReport_14)
        Me.Frame2.Controls.Add(Me._txtReport_13)
        Me.Frame2.Controls.Add(Me._txtReport_12)
        Me.Frame2.Controls.Add(Me._txtReport_11)
        Me.Frame2.Controls.Add(Me._txtReport_10)
        Me.Frame2.Controls.Add(Me._txtReport_9)
        Me.Frame2.Controls.Add(Me._txtFcst_5)
        Me.Frame2.Controls.Add(Me._txtFcst_4)
        Me.Frame2.Controls.Add(Me._txtFcst_3)
        Me.Frame2.Controls.Add(Me._txtFcst_2)
        Me.Frame2.Controls.Add(Me._txtFcst_1)
        Me.Frame2.Controls.Add(Me._txtFcst_0)
        Me.Frame2.Controls.Add(Me._txtReport_0)
        Me.Frame2.Controls.Add(Me._txtReport_1)
        Me.Frame2.Controls.Add(Me._txtReport_2)
        Me.Frame2.Controls.Add(Me._txtReport_3)
        Me.Frame2.Controls.Add(Me._txtReport_4)
        Me.Frame2.Controls.Add(Me._txtReport_5)
        Me.Frame2.Controls.Add(Me._txtReport_6)
        Me.Frame2.Controls.Add(Me._txtReport_7)
        Me.Frame2.Controls.Add(Me._txtReport_8)
        Me.Frame2.Controls.Add(Me._Label3_18)
        Me.Frame2.Controls.Add(Me._Label3_4)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(54, 293)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(881, 233)
        Me.Frame2.TabIndex = 93
        Me.Frame2.Text = "Frame2"
        '
        '_txtReport_68
        '
        Me._txtReport_68.AcceptsReturn = True
        Me._txtReport_68.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_68.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_68.Enabled = False
        Me._txtReport_68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_68.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_68, CType(68, Short))
        Me._txtReport_68.Location = New System.Drawing.Point(766, 181)
        Me._txtReport_68.MaxLength = 8
        Me._txtReport_68.Name = "_txtReport_68"
        Me._txtReport_68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_68.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_68.TabIndex = 84
        Me._txtReport_68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_68.Visible = False
        '
        '_txtReport_67
        '
        Me._txtReport_67.AcceptsReturn = True
        Me._txtReport_67.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_67.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_67.Enabled = False
        Me._txtReport_67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_67.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_67, CType(67, Short))
        Me._txtReport_67.Location = New System.Drawing.Point(766, 160)
        Me._txtReport_67.MaxLength = 8
        Me._txtReport_67.Name = "_txtReport_67"
        Me._txtReport_67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_67.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_67.TabIndex = 83
        Me._txtReport_67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_67.Visible = False
        '
        '_txtReport_66
        '
        Me._txtReport_66.AcceptsReturn = True
        Me._txtReport_66.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_66.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_66.Enabled = False
        Me._txtReport_66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_66.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_66, CType(66, Short))
        Me._txtReport_66.Location = New System.Drawing.Point(766, 139)
        Me._txtReport_66.MaxLength = 8
        Me._txtReport_66.Name = "_txtReport_66"
        Me._txtReport_66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_66.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_66.TabIndex = 82
        Me._txtReport_66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_66.Visible = False
        '
        '_txtReport_65
        '
        Me._txtReport_65.AcceptsReturn = True
        Me._txtReport_65.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_65.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_65.Enabled = False
        Me._txtReport_65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_65.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_65, CType(65, Short))
        Me._txtReport_65.Location = New System.Drawing.Point(766, 118)
        Me._txtReport_65.MaxLength = 8
        Me._txtReport_65.Name = "_txtReport_65"
        Me._txtReport_65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_65.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_65.TabIndex = 81
        Me._txtReport_65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_65.Visible = False
        '
        '_txtReport_64
        '
        Me._txtReport_64.AcceptsReturn = True
        Me._txtReport_64.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_64.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_64.Enabled = False
        Me._txtReport_64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_64, CType(64, Short))
        Me._txtReport_64.Location = New System.Drawing.Point(766, 97)
        Me._txtReport_64.MaxLength = 8
        Me._txtReport_64.Name = "_txtReport_64"
        Me._txtReport_64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_64.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_64.TabIndex = 80
        Me._txtReport_64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_64.Visible = False
        '
        '_txtReport_63
        '
        Me._txtReport_63.AcceptsReturn = True
        Me._txtReport_63.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_63.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_63.Enabled = False
        Me._txtReport_63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_63, CType(63, Short))
        Me._txtReport_63.Location = New System.Drawing.Point(766, 76)
        Me._txtReport_63.MaxLength = 8
        Me._txtReport_63.Name = "_txtReport_63"
        Me._txtReport_63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_63.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_63.TabIndex = 79
        Me._txtReport_63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_63.Visible = False
        '
        '_txtReport_69
        '
        Me._txtReport_69.AcceptsReturn = True
        Me._txtReport_69.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_69.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_69, CType(69, Short))
        Me._txtReport_69.Location = New System.Drawing.Point(766, 26)
        Me._txtReport_69.MaxLength = 50
        Me._txtReport_69.Multiline = True
        Me._txtReport_69.Name = "_txtReport_69"
        Me._txtReport_69.ReadOnly = True
        Me._txtReport_69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_69.Size = New System.Drawing.Size(100, 51)
        Me._txtReport_69.TabIndex = 85
        Me._txtReport_69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_69.Visible = False
        '
        '_txtReport_62
        '
        Me._txtReport_62.AcceptsReturn = True
        Me._txtReport_62.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_62.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_62.Enabled = False
        Me._txtReport_62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_62, CType(62, Short))
        Me._txtReport_62.Location = New System.Drawing.Point(667, 181)
        Me._txtReport_62.MaxLength = 8
        Me._txtReport_62.Name = "_txtReport_62"
        Me._txtReport_62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_62.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_62.TabIndex = 78
        Me._txtReport_62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_62.Visible = False
        '
        '_txtReport_61
        '
        Me._txtReport_61.AcceptsReturn = True
        Me._txtReport_61.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_61.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_61.Enabled = False
        Me._txtReport_61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_61, CType(61, Short))
        Me._txtReport_61.Location = New System.Drawing.Point(667, 160)
        Me._txtReport_61.MaxLength = 8
        Me._txtReport_61.Name = "_txtReport_61"
        Me._txtReport_61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_61.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_61.TabIndex = 77
        Me._txtReport_61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_61.Visible = False
        '
        '_txtReport_60
        '
        Me._txtReport_60.AcceptsReturn = True
        Me._txtReport_60.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_60.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_60.Enabled = False
        Me._txtReport_60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_60, CType(60, Short))
        Me._txtReport_60.Location = New System.Drawing.Point(667, 139)
        Me._txtReport_60.MaxLength = 8
        Me._txtReport_60.Name = "_txtReport_60"
        Me._txtReport_60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_60.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_60.TabIndex = 76
        Me._txtReport_60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_60.Visible = False
        '
        '_txtReport_59
        '
        Me._txtReport_59.AcceptsReturn = True
        Me._txtReport_59.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_59.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_59.Enabled = False
        Me._txtReport_59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_59, CType(59, Short))
        Me._txtReport_59.Location = New System.Drawing.Point(667, 118)
        Me._txtReport_59.MaxLength = 8
        Me._txtReport_59.Name = "_txtReport_59"
        Me._txtReport_59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_59.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_59.TabIndex = 75
        Me._txtReport_59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_59.Visible = False
        '
        '_txtReport_58
        '
        Me._txtReport_58.AcceptsReturn = True
        Me._txtReport_58.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_58.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_58.Enabled = False
        Me._txtReport_58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_58, CType(58, Short))
        Me._txtReport_58.Location = New System.Drawing.Point(667, 97)
        Me._txtReport_58.MaxLength = 8
        Me._txtReport_58.Name = "_txtReport_58"
        Me._txtReport_58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_58.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_58.TabIndex = 74
        Me._txtReport_58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_58.Visible = False
        '
        '_txtReport_57
        '
        Me._txtReport_57.AcceptsReturn = True
        Me._txtReport_57.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_57.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_57.Enabled = False
        Me._txtReport_57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_57, CType(57, Short))
        Me._txtReport_57.Location = New System.Drawing.Point(667, 76)
        Me._txtReport_57.MaxLength = 8
        Me._txtReport_57.Name = "_txtReport_57"
        Me._txtReport_57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_57.Size = New System.Drawing.Size(100, 22)
        Me._txtReport_57.TabIndex = 73
        Me._txtReport_57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_57.Visible = False
        '
        '_txtReport_56
        '
        Me._txtReport_56.AcceptsReturn = True
        Me._txtReport_56.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_56.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_56.Enabled = False
        Me._txtReport_56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_56, CType(56, Short))
        Me._txtReport_56.Location = New System.Drawing.Point(595, 181)
        Me._txtReport_56.MaxLength = 8
        Me._txtReport_56.Name = "_txtReport_56"
        Me._txtReport_56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_56.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_56.TabIndex = 72
        Me._txtReport_56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_56.Visible = False
        '
        '_txtReport_55
        '
        Me._txtReport_55.AcceptsReturn = True
        Me._txtReport_55.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_55.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_55.Enabled = False
        Me._txtReport_55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_55, CType(55, Short))
        Me._txtReport_55.Location = New System.Drawing.Point(595, 160)
        Me._txtReport_55.MaxLength = 8
        Me._txtReport_55.Name = "_txtReport_55"
        Me._txtReport_55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_55.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_55.TabIndex = 71
        Me._txtReport_55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_55.Visible = False
        '
        '_txtReport_54
        '
        Me._txtReport_54.AcceptsReturn = True
        Me._txtReport_54.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_54.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_54.Enabled = False
        Me._txtReport_54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_54, CType(54, Short))
        Me._txtReport_54.Location = New System.Drawing.Point(595, 139)
        Me._txtReport_54.MaxLength = 8
        Me._txtReport_54.Name = "_txtReport_54"
        Me._txtReport_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_54.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_54.TabIndex = 70
        Me._txtReport_54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_54.Visible = False
        '
        '_txtReport_53
        '
        Me._txtReport_53.AcceptsReturn = True
        Me._txtReport_53.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_53.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_53.Enabled = False
        Me._txtReport_53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_53, CType(53, Short))
        Me._txtReport_53.Location = New System.Drawing.Point(595, 118)
        Me._txtReport_53.MaxLength = 8
        Me._txtReport_53.Name = "_txtReport_53"
        Me._txtReport_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_53.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_53.TabIndex = 69
        Me._txtReport_53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_53.Visible = False
        '
        '_txtReport_52
        '
        Me._txtReport_52.AcceptsReturn = True
        Me._txtReport_52.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_52.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_52.Enabled = False
        Me._txtReport_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_52, CType(52, Short))
        Me._txtReport_52.Location = New System.Drawing.Point(595, 97)
        Me._txtReport_52.MaxLength = 8
        Me._txtReport_52.Name = "_txtReport_52"
        Me._txtReport_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_52.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_52.TabIndex = 68
        Me._txtReport_52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_52.Visible = False
        '
        '_txtReport_51
        '
        Me._txtReport_51.AcceptsReturn = True
        Me._txtReport_51.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_51.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_51.Enabled = False
        Me._txtReport_51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_51, CType(51, Short))
        Me._txtReport_51.Location = New System.Drawing.Point(595, 76)
        Me._txtReport_51.MaxLength = 8
        Me._txtReport_51.Name = "_txtReport_51"
        Me._txtReport_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_51.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_51.TabIndex = 67
        Me._txtReport_51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_51.Visible = False
        '
        '_txtReport_50
        '
        Me._txtReport_50.AcceptsReturn = True
        Me._txtReport_50.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_50.Enabled = False
        Me._txtReport_50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_50, CType(50, Short))
        Me._txtReport_50.Location = New System.Drawing.Point(523, 181)
        Me._txtReport_50.MaxLength = 8
        Me._txtReport_50.Name = "_txtReport_50"
        Me._txtReport_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_50.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_50.TabIndex = 66
        Me._txtReport_50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_50.Visible = False
        '
        '_txtReport_49
        '
        Me._txtReport_49.AcceptsReturn = True
        Me._txtReport_49.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_49.Enabled = False
        Me._txtReport_49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_49, CType(49, Short))
        Me._txtReport_49.Location = New System.Drawing.Point(523, 160)
        Me._txtReport_49.MaxLength = 8
        Me._txtReport_49.Name = "_txtReport_49"
        Me._txtReport_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_49.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_49.TabIndex = 65
        Me._txtReport_49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_49.Visible = False
        '
        '_txtReport_48
        '
        Me._txtReport_48.AcceptsReturn = True
        Me._txtReport_48.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_48.Enabled = False
        Me._txtReport_48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_48, CType(48, Short))
        Me._txtReport_48.Location = New System.Drawing.Point(523, 139)
        Me._txtReport_48.MaxLength = 8
        Me._txtReport_48.Name = "_txtReport_48"
        Me._txtReport_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_48.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_48.TabIndex = 64
        Me._txtReport_48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_48.Visible = False
        '
        '_txtReport_47
        '
        Me._txtReport_47.AcceptsReturn = True
        Me._txtReport_47.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_47.Enabled = False
        Me._txtReport_47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_47, CType(47, Short))
        Me._txtReport_47.Location = New System.Drawing.Point(523, 118)
        Me._txtReport_47.MaxLength = 8
        Me._txtReport_47.Name = "_txtReport_47"
        Me._txtReport_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_47.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_47.TabIndex = 63
        Me._txtReport_47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_47.Visible = False
        '
        '_txtReport_46
        '
        Me._txtReport_46.AcceptsReturn = True
        Me._txtReport_46.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_46.Enabled = False
        Me._txtReport_46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_46, CType(46, Short))
        Me._txtReport_46.Location = New System.Drawing.Point(523, 97)
        Me._txtReport_46.MaxLength = 8
        Me._txtReport_46.Name = "_txtReport_46"
        Me._txtReport_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_46.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_46.TabIndex = 62
        Me._txtReport_46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_46.Visible = False
        '
        '_txtReport_45
        '
        Me._txtReport_45.AcceptsReturn = True
        Me._txtReport_45.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_45.Enabled = False
        Me._txtReport_45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_45, CType(45, Short))
        Me._txtReport_45.Location = New System.Drawing.Point(523, 76)
        Me._txtReport_45.MaxLength = 8
        Me._txtReport_45.Name = "_txtReport_45"
        Me._txtReport_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_45.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_45.TabIndex = 61
        Me._txtReport_45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_45.Visible = False
        '
        '_txtReport_44
        '
        Me._txtReport_44.AcceptsReturn = True
        Me._txtReport_44.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_44.Enabled = False
        Me._txtReport_44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_44, CType(44, Short))
        Me._txtReport_44.Location = New System.Drawing.Point(451, 181)
        Me._txtReport_44.MaxLength = 8
        Me._txtReport_44.Name = "_txtReport_44"
        Me._txtReport_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_44.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_44.TabIndex = 60
        Me._txtReport_44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_44.Visible = False
        '
        '_txtReport_43
        '
        Me._txtReport_43.AcceptsReturn = True
        Me._txtReport_43.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_43.Enabled = False
        Me._txtReport_43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_43, CType(43, Short))
        Me._txtReport_43.Location = New System.Drawing.Point(451, 160)
        Me._txtReport_43.MaxLength = 8
        Me._txtReport_43.Name = "_txtReport_43"
        Me._txtReport_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_43.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_43.TabIndex = 59
        Me._txtReport_43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_43.Visible = False
        '
        '_txtReport_42
        '
        Me._txtReport_42.AcceptsReturn = True
        Me._txtReport_42.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_42.Enabled = False
        Me._txtReport_42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_42, CType(42, Short))
        Me._txtReport_42.Location = New System.Drawing.Point(451, 139)
        Me._txtReport_42.MaxLength = 8
        Me._txtReport_42.Name = "_txtReport_42"
        Me._txtReport_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_42.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_42.TabIndex = 58
        Me._txtReport_42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_42.Visible = False
        '
        '_txtReport_41
        '
        Me._txtReport_41.AcceptsReturn = True
        Me._txtReport_41.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_41.Enabled = False
        Me._txtReport_41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_41, CType(41, Short))
        Me._txtReport_41.Location = New System.Drawing.Point(451, 118)
        Me._txtReport_41.MaxLength = 8
        Me._txtReport_41.Name = "_txtReport_41"
        Me._txtReport_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_41.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_41.TabIndex = 57
        Me._txtReport_41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_41.Visible = False
        '
        '_txtReport_40
        '
        Me._txtReport_40.AcceptsReturn = True
        Me._txtReport_40.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_40.Enabled = False
        Me._txtReport_40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_40, CType(40, Short))
        Me._txtReport_40.Location = New System.Drawing.Point(451, 97)
        Me._txtReport_40.MaxLength = 8
        Me._txtReport_40.Name = "_txtReport_40"
        Me._txtReport_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_40.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_40.TabIndex = 56
        Me._txtReport_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_40.Visible = False
        '
        '_txtReport_39
        '
        Me._txtReport_39.AcceptsReturn = True
        Me._txtReport_39.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_39.Enabled = False
        Me._txtReport_39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_39, CType(39, Short))
        Me._txtReport_39.Location = New System.Drawing.Point(451, 76)
        Me._txtReport_39.MaxLength = 8
        Me._txtReport_39.Name = "_txtReport_39"
        Me._txtReport_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_39.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_39.TabIndex = 55
        Me._txtReport_39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_39.Visible = False
        '
        '_txtReport_38
        '
        Me._txtReport_38.AcceptsReturn = True
        Me._txtReport_38.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_38.Enabled = False
        Me._txtReport_38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_38, CType(38, Short))
        Me._txtReport_38.Location = New System.Drawing.Point(379, 181)
        Me._txtReport_38.MaxLength = 8
        Me._txtReport_38.Name = "_txtReport_38"
        Me._txtReport_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_38.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_38.TabIndex = 54
        Me._txtReport_38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_38.Visible = False
        '
        '_txtReport_37
        '
        Me._txtReport_37.AcceptsReturn = True
        Me._txtReport_37.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_37.Enabled = False
        Me._txtReport_37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_37, CType(37, Short))
        Me._txtReport_37.Location = New System.Drawing.Point(379, 160)
        Me._txtReport_37.MaxLength = 8
        Me._txtReport_37.Name = "_txtReport_37"
        Me._txtReport_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_37.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_37.TabIndex = 53
        Me._txtReport_37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_37.Visible = False
        '
        '_txtReport_36
        '
        Me._txtReport_36.AcceptsReturn = True
        Me._txtReport_36.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_36.Enabled = False
        Me._txtReport_36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_36, CType(36, Short))
        Me._txtReport_36.Location = New System.Drawing.Point(379, 139)
        Me._txtReport_36.MaxLength = 8
        Me._txtReport_36.Name = "_txtReport_36"
        Me._txtReport_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_36.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_36.TabIndex = 52
        Me._txtReport_36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_36.Visible = False
        '
        '_txtReport_35
        '
        Me._txtReport_35.AcceptsReturn = True
        Me._txtReport_35.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_35.Enabled = False
        Me._txtReport_35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_35, CType(35, Short))
        Me._txtReport_35.Location = New System.Drawing.Point(379, 118)
        Me._txtReport_35.MaxLength = 8
        Me._txtReport_35.Name = "_txtReport_35"
        Me._txtReport_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_35.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_35.TabIndex = 51
        Me._txtReport_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_35.Visible = False
        '
        '_txtReport_34
        '
        Me._txtReport_34.AcceptsReturn = True
        Me._txtReport_34.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_34.Enabled = False
        Me._txtReport_34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_34, CType(34, Short))
        Me._txtReport_34.Location = New System.Drawing.Point(379, 97)
        Me._txtReport_34.MaxLength = 8
        Me._txtReport_34.Name = "_txtReport_34"
        Me._txtReport_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_34.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_34.TabIndex = 50
        Me._txtReport_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_34.Visible = False
        '
        '_txtReport_33
        '
        Me._txtReport_33.AcceptsReturn = True
        Me._txtReport_33.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_33.Enabled = False
        Me._txtReport_33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_33, CType(33, Short))
        Me._txtReport_33.Location = New System.Drawing.Point(379, 76)
        Me._txtReport_33.MaxLength = 8
        Me._txtReport_33.Name = "_txtReport_33"
        Me._txtReport_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_33.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_33.TabIndex = 49
        Me._txtReport_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_33.Visible = False
        '
        '_txtReport_32
        '
        Me._txtReport_32.AcceptsReturn = True
        Me._txtReport_32.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_32.Enabled = False
        Me._txtReport_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_32, CType(32, Short))
        Me._txtReport_32.Location = New System.Drawing.Point(307, 181)
        Me._txtReport_32.MaxLength = 8
        Me._txtReport_32.Name = "_txtReport_32"
        Me._txtReport_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_32.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_32.TabIndex = 48
        Me._txtReport_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_32.Visible = False
        '
        '_txtReport_31
        '
        Me._txtReport_31.AcceptsReturn = True
        Me._txtReport_31.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_31.Enabled = False
        Me._txtReport_31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_31, CType(31, Short))
        Me._txtReport_31.Location = New System.Drawing.Point(307, 160)
        Me._txtReport_31.MaxLength = 8
        Me._txtReport_31.Name = "_txtReport_31"
        Me._txtReport_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_31.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_31.TabIndex = 47
        Me._txtReport_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_31.Visible = False
        '
        '_txtReport_30
        '
        Me._txtReport_30.AcceptsReturn = True
        Me._txtReport_30.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_30.Enabled = False
        Me._txtReport_30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_30, CType(30, Short))
        Me._txtReport_30.Location = New System.Drawing.Point(307, 139)
        Me._txtReport_30.MaxLength = 8
        Me._txtReport_30.Name = "_txtReport_30"
        Me._txtReport_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_30.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_30.TabIndex = 46
        Me._txtReport_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_30.Visible = False
        '
        '_txtReport_29
        '
        Me._txtReport_29.AcceptsReturn = True
        Me._txtReport_29.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_29.Enabled = False
        Me._txtReport_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_29, CType(29, Short))
        Me._txtReport_29.Location = New System.Drawing.Point(307, 118)
        Me._txtReport_29.MaxLength = 8
        Me._txtReport_29.Name = "_txtReport_29"
        Me._txtReport_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_29.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_29.TabIndex = 45
        Me._txtReport_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_29.Visible = False
        '
        '_txtReport_28
        '
        Me._txtReport_28.AcceptsReturn = True
        Me._txtReport_28.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_28.Enabled = False
        Me._txtReport_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_28, CType(28, Short))
        Me._txtReport_28.Location = New System.Drawing.Point(307, 97)
        Me._txtReport_28.MaxLength = 8
        Me._txtReport_28.Name = "_txtReport_28"
        Me._txtReport_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_28.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_28.TabIndex = 44
        Me._txtReport_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_28.Visible = False
        '
        '_txtReport_27
        '
        Me._txtReport_27.AcceptsReturn = True
        Me._txtReport_27.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_27.Enabled = False
        Me._txtReport_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_27, CType(27, Short))
        Me._txtReport_27.Location = New System.Drawing.Point(307, 76)
        Me._txtReport_27.MaxLength = 8
        Me._txtReport_27.Name = "_txtReport_27"
        Me._txtReport_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_27.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_27.TabIndex = 43
        Me._txtReport_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_27.Visible = False
        '
        '_txtReport_26
        '
        Me._txtReport_26.AcceptsReturn = True
        Me._txtReport_26.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_26.Enabled = False
        Me._txtReport_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_26, CType(26, Short))
        Me._txtReport_26.Location = New System.Drawing.Point(235, 181)
        Me._txtReport_26.MaxLength = 8
        Me._txtReport_26.Name = "_txtReport_26"
        Me._txtReport_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_26.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_26.TabIndex = 42
        Me._txtReport_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_26.Visible = False
        '
        '_txtReport_25
        '
        Me._txtReport_25.AcceptsReturn = True
        Me._txtReport_25.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_25.Enabled = False
        Me._txtReport_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_25, CType(25, Short))
        Me._txtReport_25.Location = New System.Drawing.Point(235, 160)
        Me._txtReport_25.MaxLength = 8
        Me._txtReport_25.Name = "_txtReport_25"
        Me._txtReport_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_25.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_25.TabIndex = 41
        Me._txtReport_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_25.Visible = False
        '
        '_txtReport_24
        '
        Me._txtReport_24.AcceptsReturn = True
        Me._txtReport_24.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_24.Enabled = False
        Me._txtReport_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_24, CType(24, Short))
        Me._txtReport_24.Location = New System.Drawing.Point(235, 139)
        Me._txtReport_24.MaxLength = 8
        Me._txtReport_24.Name = "_txtReport_24"
        Me._txtReport_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_24.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_24.TabIndex = 40
        Me._txtReport_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_24.Visible = False
        '
        '_txtReport_23
        '
        Me._txtReport_23.AcceptsReturn = True
        Me._txtReport_23.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_23.Enabled = False
        Me._txtReport_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_23, CType(23, Short))
        Me._txtReport_23.Location = New System.Drawing.Point(235, 118)
        Me._txtReport_23.MaxLength = 8
        Me._txtReport_23.Name = "_txtReport_23"
        Me._txtReport_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_23.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_23.TabIndex = 39
        Me._txtReport_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_23.Visible = False
        '
        '_txtReport_22
        '
        Me._txtReport_22.AcceptsReturn = True
        Me._txtReport_22.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_22.Enabled = False
        Me._txtReport_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_22, CType(22, Short))
        Me._txtReport_22.Location = New System.Drawing.Point(235, 97)
        Me._txtReport_22.MaxLength = 8
        Me._txtReport_22.Name = "_txtReport_22"
        Me._txtReport_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_22.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_22.TabIndex = 38
        Me._txtReport_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_22.Visible = False
        '
        '_txtReport_21
        '
        Me._txtReport_21.AcceptsReturn = True
        Me._txtReport_21.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_21.Enabled = False
        Me._txtReport_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_21, CType(21, Short))
        Me._txtReport_21.Location = New System.Drawing.Point(235, 76)
        Me._txtReport_21.MaxLength = 8
        Me._txtReport_21.Name = "_txtReport_21"
        Me._txtReport_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_21.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_21.TabIndex = 37
        Me._txtReport_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_21.Visible = False
        '
        '_txtReport_20
        '
        Me._txtReport_20.AcceptsReturn = True
        Me._txtReport_20.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_20.Enabled = False
        Me._txtReport_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_20, CType(20, Short))
        Me._txtReport_20.Location = New System.Drawing.Point(163, 181)
        Me._txtReport_20.MaxLength = 8
        Me._txtReport_20.Name = "_txtReport_20"
        Me._txtReport_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_20.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_20.TabIndex = 36
        Me._txtReport_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_20.Visible = False
        '
        '_txtReport_19
        '
        Me._txtReport_19.AcceptsReturn = True
        Me._txtReport_19.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_19.Enabled = False
        Me._txtReport_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_19, CType(19, Short))
        Me._txtReport_19.Location = New System.Drawing.Point(163, 160)
        Me._txtReport_19.MaxLength = 8
        Me._txtReport_19.Name = "_txtReport_19"
        Me._txtReport_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_19.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_19.TabIndex = 35
        Me._txtReport_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_19.Visible = False
        '
        '_txtReport_18
        '
        Me._txtReport_18.AcceptsReturn = True
        Me._txtReport_18.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_18.Enabled = False
        Me._txtReport_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_18, CType(18, Short))
        Me._txtReport_18.Location = New System.Drawing.Point(163, 139)
        Me._txtReport_18.MaxLength = 8
        Me._txtReport_18.Name = "_txtReport_18"
        Me._txtReport_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_18.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_18.TabIndex = 34
        Me._txtReport_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_18.Visible = False
        '
        '_txtReport_17
        '
        Me._txtReport_17.AcceptsReturn = True
        Me._txtReport_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_17.Enabled = False
        Me._txtReport_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_17, CType(17, Short))
        Me._txtReport_17.Location = New System.Drawing.Point(163, 118)
        Me._txtReport_17.MaxLength = 8
        Me._txtReport_17.Name = "_txtReport_17"
        Me._txtReport_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_17.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_17.TabIndex = 33
        Me._txtReport_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_17.Visible = False
        '
        '_txtReport_16
        '
        Me._txtReport_16.AcceptsReturn = True
        Me._txtReport_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_16.Enabled = False
        Me._txtReport_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_16, CType(16, Short))
        Me._txtReport_16.Location = New System.Drawing.Point(163, 97)
        Me._txtReport_16.MaxLength = 8
        Me._txtReport_16.Name = "_txtReport_16"
        Me._txtReport_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_16.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_16.TabIndex = 32
        Me._txtReport_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_16.Visible = False
        '
        '_txtReport_15
        '
        Me._txtReport_15.AcceptsReturn = True
        Me._txtReport_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_15.Enabled = False
        Me._txtReport_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_15, CType(15, Short))
        Me._txtReport_15.Location = New System.Drawing.Point(163, 76)
        Me._txtReport_15.MaxLength = 8
        Me._txtReport_15.Name = "_txtReport_15"
        Me._txtReport_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_15.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_15.TabIndex = 31
        Me._txtReport_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_15.Visible = False
        '
        '_txtReport_14
        '
        Me._txtReport_14.AcceptsReturn = True
        Me._txtReport_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_14.Enabled = False
        Me._txtReport_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_14, CType(14, Short))
        Me._txtReport_14.Location = New System.Drawing.Point(91, 181)
        Me._txtReport_14.MaxLength = 8
        Me._txtReport_14.Name = "_txtReport_14"
        Me._txtReport_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_14.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_14.TabIndex = 30
        Me._txtReport_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_14.Visible = False
        '
        '_txtReport_13
        '
        Me._txtReport_13.AcceptsReturn = True
        Me._txtReport_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_13.Enabled = False
        Me._txtReport_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_13, CType(13, Short))
        Me._txtReport_13.Location = New System.Drawing.Point(91, 160)
        Me._txtReport_13.MaxLength = 8
        Me._txtReport_13.Name = "_txtReport_13"
        Me._txtReport_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_13.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_13.TabIndex = 29
        Me._txtReport_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_13.Visible = False
        '
        '_txtReport_12
        '
        Me._txtReport_12.AcceptsReturn = True
        Me._txtReport_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_12.Enabled = False
        Me._txtReport_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_12, CType(12, Short))
        Me._txtReport_12.Location = New System.Drawing.Point(91, 139)
        Me._txtReport_12.MaxLength = 8
        Me._txtReport_12.Name = "_txtReport_12"
        Me._txtReport_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_12.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_12.TabIndex = 28
        Me._txtReport_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_12.Visible = False
        '
        '_txtReport_11
        '
        Me._txtReport_11.AcceptsReturn = True
        Me._txtReport_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_11.Enabled = False
        Me._txtReport_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_11, CType(11, Short))
        Me._txtReport_11.Location = New System.Drawing.Point(91, 118)
        Me._txtReport_11.MaxLength = 8
        Me._txtReport_11.Name = "_txtReport_11"
        Me._txtReport_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_11.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_11.TabIndex = 27
        Me._txtReport_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_11.Visible = False
        '
        '_txtReport_10
        '
        Me._txtReport_10.AcceptsReturn = True
        Me._txtReport_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_10.Enabled = False
        Me._txtReport_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_10, CType(10, Short))
        Me._txtReport_10.Location = New System.Drawing.Point(91, 97)
        Me._txtReport_10.MaxLength = 8
        Me._txtReport_10.Name = "_txtReport_10"
        Me._txtReport_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_10.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_10.TabIndex = 26
        Me._txtReport_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_10.Visible = False
        '
        '_txtReport_9
        '
        Me._txtReport_9.AcceptsReturn = True
        Me._txtReport_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_9.Enabled = False
        Me._txtReport_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_9, CType(9, Short))
        Me._txtReport_9.Location = New System.Drawing.Point(91, 76)
        Me._txtReport_9.MaxLength = 8
        Me._txtReport_9.Name = "_txtReport_9"
        Me._txtReport_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_9.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_9.TabIndex = 25
        Me._txtReport_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_9.Visible = False
        '
        '_txtFcst_5
        '
        Me._txtFcst_5.AcceptsReturn = True
        Me._txtFcst_5.BackColor = System.Drawing.SystemColors.Menu
        Me._txtFcst_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtFcst_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFcst_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtFcst_5.ForeColor = System.Drawing.Color.Black
        Me.txtFcst.SetIndex(Me._txtFcst_5, CType(5, Short))
        Me._txtFcst_5.Location = New System.Drawing.Point(19, 181)
        Me._txtFcst_5.MaxLength = 6
        Me._txtFcst_5.Name = "_txtFcst_5"
        Me._txtFcst_5.ReadOnly = True
        Me._txtFcst_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFcst_5.Size = New System.Drawing.Size(73, 22)
        Me._txtFcst_5.TabIndex = 24
        Me._txtFcst_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtFcst_5.Visible = False
        '
        '_txtFcst_4
        '
        Me._txtFcst_4.AcceptsReturn = True
        Me._txtFcst_4.BackColor = System.Drawing.SystemColors.Menu
        Me._txtFcst_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtFcst_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFcst_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtFcst_4.ForeColor = System.Drawing.Color.Black
        Me.txtFcst.SetIndex(Me._txtFcst_4, CType(4, Short))
        Me._txtFcst_4.Location = New System.Drawing.Point(19, 160)
        Me._txtFcst_4.MaxLength = 6
        Me._txtFcst_4.Name = "_txtFcst_4"
        Me._txtFcst_4.ReadOnly = True
        Me._txtFcst_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFcst_4.Size = New System.Drawing.Size(73, 22)
        Me._txtFcst_4.TabIndex = 23
        Me._txtFcst_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtFcst_4.Visible = False
        '
        '_txtFcst_3
        '
        Me._txtFcst_3.AcceptsReturn = True
        Me._txtFcst_3.BackColor = System.Drawing.SystemColors.Menu
        Me._txtFcst_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtFcst_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFcst_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtFcst_3.ForeColor = System.Drawing.Color.Black
        Me.txtFcst.SetIndex(Me._txtFcst_3, CType(3, Short))
        Me._txtFcst_3.Location = New System.Drawing.Point(19, 139)
        Me._txtFcst_3.MaxLength = 6
        Me._txtFcst_3.Name = "_txtFcst_3"
        Me._txtFcst_3.ReadOnly = True
        Me._txtFcst_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFcst_3.Size = New System.Drawing.Size(73, 22)
        Me._txtFcst_3.TabIndex = 22
        Me._txtFcst_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtFcst_3.Visible = False
        '
        '_txtFcst_2
        '
        Me._txtFcst_2.AcceptsReturn = True
        Me._txtFcst_2.BackColor = System.Drawing.SystemColors.Menu
        Me._txtFcst_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtFcst_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFcst_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtFcst_2.ForeColor = System.Drawing.Color.Black
        Me.txtFcst.SetIndex(Me._txtFcst_2, CType(2, Short))
        Me._txtFcst_2.Location = New System.Drawing.Point(19, 118)
        Me._txtFcst_2.MaxLength = 6
        Me._txtFcst_2.Name = "_txtFcst_2"
        Me._txtFcst_2.ReadOnly = True
        Me._txtFcst_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFcst_2.Size = New System.Drawing.Size(73, 22)
        Me._txtFcst_2.TabIndex = 21
        Me._txtFcst_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtFcst_2.Visible = False
        '
        '_txtFcst_1
        '
        Me._txtFcst_1.AcceptsReturn = True
        Me._txtFcst_1.BackColor = System.Drawing.SystemColors.Menu
        Me._txtFcst_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtFcst_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFcst_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtFcst_1.ForeColor = System.Drawing.Color.Black
        Me.txtFcst.SetIndex(Me._txtFcst_1, CType(1, Short))
        Me._txtFcst_1.Location = New System.Drawing.Point(19, 97)
        Me._txtFcst_1.MaxLength = 6
        Me._txtFcst_1.Name = "_txtFcst_1"
        Me._txtFcst_1.ReadOnly = True
        Me._txtFcst_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFcst_1.Size = New System.Drawing.Size(73, 22)
        Me._txtFcst_1.TabIndex = 20
        Me._txtFcst_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtFcst_1.Visible = False
        '
        '_txtFcst_0
        '
        Me._txtFcst_0.AcceptsReturn = True
        Me._txtFcst_0.BackColor = System.Drawing.SystemColors.Menu
        Me._txtFcst_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtFcst_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFcst_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtFcst_0.ForeColor = System.Drawing.Color.Black
        Me.txtFcst.SetIndex(Me._txtFcst_0, CType(0, Short))
        Me._txtFcst_0.Location = New System.Drawing.Point(19, 76)
        Me._txtFcst_0.MaxLength = 6
        Me._txtFcst_0.Name = "_txtFcst_0"
        Me._txtFcst_0.ReadOnly = True
        Me._txtFcst_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFcst_0.Size = New System.Drawing.Size(73, 22)
        Me._txtFcst_0.TabIndex = 19
        Me._txtFcst_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtFcst_0.Visible = False
        '
        '_txtReport_0
        '
        Me._txtReport_0.AcceptsReturn = True
        Me._txtReport_0.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_0.ForeColor = System.Drawing.Color.Black
        Me.txtReport.SetIndex(Me._txtReport_0, CType(0, Short))
        Me._txtReport_0.Location = New System.Drawing.Point(91, 55)
        Me._txtReport_0.MaxLength = 6
        Me._txtReport_0.Name = "_txtReport_0"
        Me._txtReport_0.ReadOnly = True
        Me._txtReport_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_0.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_0.TabIndex = 11
        Me._txtReport_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_0.Visible = False
        '
        '_txtReport_1
        '
        Me._txtReport_1.AcceptsReturn = True
        Me._txtReport_1.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_1, CType(1, Short))
        Me._txtReport_1.Location = New System.Drawing.Point(163, 55)
        Me._txtReport_1.MaxLength = 6
        Me._txtReport_1.Name = "_txtReport_1"
        Me._txtReport_1.ReadOnly = True
        Me._txtReport_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_1.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_1.TabIndex = 10
        Me._txtReport_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_1.Visible = False
        '
        '_txtReport_2
        '
        Me._txtReport_2.AcceptsReturn = True
        Me._txtReport_2.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_2, CType(2, Short))
        Me._txtReport_2.Location = New System.Drawing.Point(235, 55)
        Me._txtReport_2.MaxLength = 6
        Me._txtReport_2.Name = "_txtReport_2"
        Me._txtReport_2.ReadOnly = True
        Me._txtReport_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_2.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_2.TabIndex = 9
        Me._txtReport_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_2.Visible = False
        '
        '_txtReport_3
        '
        Me._txtReport_3.AcceptsReturn = True
        Me._txtReport_3.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_3, CType(3, Short))
        Me._txtReport_3.Location = New System.Drawing.Point(307, 55)
        Me._txtReport_3.MaxLength = 6
        Me._txtReport_3.Name = "_txtReport_3"
        Me._txtReport_3.ReadOnly = True
        Me._txtReport_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_3.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_3.TabIndex = 8
        Me._txtReport_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_3.Visible = False
        '
        '_txtReport_4
        '
        Me._txtReport_4.AcceptsReturn = True
        Me._txtReport_4.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_4, CType(4, Short))
        Me._txtReport_4.Location = New System.Drawing.Point(379, 55)
        Me._txtReport_4.MaxLength = 6
        Me._txtReport_4.Name = "_txtReport_4"
        Me._txtReport_4.ReadOnly = True
        Me._txtReport_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_4.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_4.TabIndex = 7
        Me._txtReport_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_4.Visible = False
        '
        '_txtReport_5
        '
        Me._txtReport_5.AcceptsReturn = True
        Me._txtReport_5.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_5, CType(5, Short))
        Me._txtReport_5.Location = New System.Drawing.Point(451, 55)
        Me._txtReport_5.MaxLength = 6
        Me._txtReport_5.Name = "_txtReport_5"
        Me._txtReport_5.ReadOnly = True
        Me._txtReport_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_5.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_5.TabIndex = 6
        Me._txtReport_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_5.Visible = False
        '
        '_txtReport_6
        '
        Me._txtReport_6.AcceptsReturn = True
        Me._txtReport_6.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_6, CType(6, Short))
        Me._txtReport_6.Location = New System.Drawing.Point(523, 55)
        Me._txtReport_6.MaxLength = 6
        Me._txtReport_6.Name = "_txtReport_6"
        Me._txtReport_6.ReadOnly = True
        Me._txtReport_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_6.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_6.TabIndex = 5
        Me._txtReport_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_6.Visible = False
        '
        '_txtReport_7
        '
        Me._txtReport_7.AcceptsReturn = True
        Me._txtReport_7.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_7, CType(7, Short))
        Me._txtReport_7.Location = New System.Drawing.Point(595, 55)
        Me._txtReport_7.MaxLength = 6
        Me._txtReport_7.Name = "_txtReport_7"
        Me._txtReport_7.ReadOnly = True
        Me._txtReport_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_7.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_7.TabIndex = 4
        Me._txtReport_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_7.Visible = False
        '
        '_txtReport_8
        '
        Me._txtReport_8.AcceptsReturn = True
        Me._txtReport_8.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_8, CType(8, Short))
        Me._txtReport_8.Location = New System.Drawing.Point(667, 26)
        Me._txtReport_8.MaxLength = 50
        Me._txtReport_8.Multiline = True
        Me._txtReport_8.Name = "_txtReport_8"
        Me._txtReport_8.ReadOnly = True
        Me._txtReport_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_8.Size = New System.Drawing.Size(100, 51)
        Me._txtReport_8.TabIndex = 3
        Me._txtReport_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_8.Visible = False
        '
        '_Label3_18
        '
        Me._Label3_18.AutoSize = True
        Me._Label3_18.BackColor = System.Drawing.Color.Transparent
        Me._Label3_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_18.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_18.Location = New System.Drawing.Point(16, 14)
        Me._Label3_18.Name = "_Label3_18"
        Me._Label3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_18.Size = New System.Drawing.Size(76, 57)
        Me._Label3_18.TabIndex = 13
        Me._Label3_18.Text = "Forecast" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Periods"
        Me._Label3_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_4
        '
        Me._Label3_4.AutoSize = True
        Me._Label3_4.BackColor = System.Drawing.Color.Transparent
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_4.Location = New System.Drawing.Point(359, 14)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(179, 19)
        Me._Label3_4.TabIndex = 12
        Me._Label3_4.Text = "Employment Category"
        Me._Label3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPolicy
        '
        Me.lblPolicy.AutoSize = True
        Me.lblPolicy.BackColor = System.Drawing.Color.Transparent
        Me.lblPolicy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPolicy.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPolicy.ForeColor = System.Drawing.Color.White
        Me.lblPolicy.Location = New System.Drawing.Point(462, 162)
        Me.lblPolicy.Name = "lblPolicy"
        Me.lblPolicy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPolicy.Size = New System.Drawing.Size(64, 24)
        Me.lblPolicy.TabIndex = 92
        Me.lblPolicy.Text = "NULL"
        Me.lblPolicy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_0
        '
        Me._Label3_0.AutoSize = True
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_0.ForeColor = System.Drawing.Color.Black
        Me._Label3_0.Location = New System.Drawing.Point(296, 23)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(397, 41)
        Me._Label3_0.TabIndex = 89
        Me._Label3_0.Text = "Model Forecasting Unit"
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_6
        '
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me._Label3_6.Location = New System.Drawing.Point(207, 74)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(575, 68)
        Me._Label3_6.TabIndex = 90
        Me._Label3_6.Text = "Enter your new Employment/ Population" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Projection value" & _
            "s for:"
        Me._Label3_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_1.Location = New System.Drawing.Point(165, 213)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(659, 48)
        Me._Label3_1.TabIndex = 91
        Me._Label3_1.Text = "Please manually update changes in your employment categories" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the To" & _
            "tal Employment column."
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
        'P7_8_4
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
        Me.Name = "P7_8_4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P7.8.4"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFcst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Frame2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolTipTelum As System.Windows.Forms.ToolTip
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_4 As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_18 As System.Windows.Forms.Label
    Public WithEvents _txtFcst_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtFcst_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtFcst_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtFcst_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtFcst_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtFcst_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_15 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_16 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_17 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_18 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_19 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_20 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_21 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_22 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_23 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_24 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_25 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_26 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_27 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_28 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_29 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_30 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_31 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_32 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_33 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_34 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_35 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_36 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_37 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_38 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_39 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_40 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_41 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_42 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_43 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_44 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_45 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_46 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_47 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_48 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_49 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_50 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_51 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_52 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_53 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_54 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_55 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_56 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_57 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_58 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_59 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_60 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_61 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_62 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_63 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_64 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_65 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_66 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_67 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_68 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_69 As System.Windows.Forms.TextBox
    Friend WithEvents lblAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
End Class
