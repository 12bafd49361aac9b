<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalibScreen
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
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblText = New System.Windows.Forms.Label
        Me.lblPage = New System.Windows.Forms.Label
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnReturnMain = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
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
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.lblTitle)
        Me.pnlBackground.Controls.Add(Me.lblText)
        Me.pnlBackground.Controls.Add(Me.lblPage)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(20, 40)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(950, 40)
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblText.Location = New System.Drawing.Point(60, 110)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(870, 200)
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.BackColor = System.Drawing.Color.Transparent
        Me.lblPage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage.Location = New System.Drawing.Point(880, 520)
        Me.lblPage.Name = "lblPage"
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrintFileName = Nothing
        '
        'btnExit
        '
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImage = My.Resources.Resources.exit_off
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(12, 656)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(140, 43)
        Me.btnExit.TabIndex = 2
        Me.ToolTipTelum.SetToolTip(Me.btnExit, "Click to exit TELUM")
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.BackgroundImage = My.Resources.Resources.back_off
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnBack.FlatAppearance.BorderSize = 0
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Location = New System.Drawing.Point(158, 656)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(140, 43)
        Me.btnBack.TabIndex = 1
        Me.ToolTipTelum.SetToolTip(Me.btnBack, "Click to go to the previous screen")
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrint.FlatAppearance.BorderSize = 0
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
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(716, 656)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(140, 43)
        Me.btnOK.TabIndex = 5
        Me.ToolTipTelum.SetToolTip(Me.btnOK, "Click to complete the task")
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.next_off
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(862, 656)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(140, 43)
        Me.btnNext.TabIndex = 0
        Me.ToolTipTelum.SetToolTip(Me.btnNext, "Click to move to the next screen")
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'lblProjectName
        '
        Me.lblProjectName.AutoSize = True
        Me.lblProjectName.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.ForeColor = System.Drawing.Color.White
        Me.lblProjectName.Location = New System.Drawing.Point(199, 2)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Text = "My New Project"
        Me.ToolTipTelum.SetToolTip(Me.lblProjectName, "Name of the current project you are working on.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(79, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Current Project:"
        '
        'lblAbout
        '
        Me.lblAbout.AutoSize = True
        Me.lblAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout.LinkColor = System.Drawing.Color.White
        Me.lblAbout.Location = New System.Drawing.Point(875, 5)
        Me.lblAbout.Name = "lblAbout"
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
        Me.picTitle.TabStop = False
        '
        'CalibScreen
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1014, 732)
        Me.Controls.Add(Me.picTitle)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReturnMain)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.pnlBackground)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CalibScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblPage As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolTipTelum As System.Windows.Forms.ToolTip
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
End Class
