<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkRTL = New System.Windows.Forms.CheckBox
        Me.chkChatEnableSound = New System.Windows.Forms.CheckBox
        Me.chkChatPopUp = New System.Windows.Forms.CheckBox
        Me.chkChatOnTop = New System.Windows.Forms.CheckBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.chkChatHeader = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtProxy = New RoundTextBox.RoundTextBox
        Me.txtUsername = New RoundTextBox.RoundTextBox
        Me.txtPW = New RoundTextBox.RoundTextBox
        Me.txtDesc = New RoundTextBox.RoundTextBox
        Me.picSave = New System.Windows.Forms.PictureBox
        Me.picSaveNormal = New System.Windows.Forms.PictureBox
        Me.picSaveDown = New System.Windows.Forms.PictureBox
        Me.picSaveHover = New System.Windows.Forms.PictureBox
        Me.picCancelNormal = New System.Windows.Forms.PictureBox
        Me.picCancelHover = New System.Windows.Forms.PictureBox
        Me.picCancelDown = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picChangeHover = New System.Windows.Forms.PictureBox
        Me.picChangeDown = New System.Windows.Forms.PictureBox
        Me.picChangeNormal = New System.Windows.Forms.PictureBox
        Me.picChange = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.chkAutoStart = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSaveNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSaveDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSaveHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChangeHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChangeDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChangeNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(107, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Username"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(107, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Password"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(107, 251)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Device description"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btnSave.Location = New System.Drawing.Point(704, 536)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 32)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "Save"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(107, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Proxy"
        '
        'chkRTL
        '
        Me.chkRTL.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkRTL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkRTL.Location = New System.Drawing.Point(107, 354)
        Me.chkRTL.Name = "chkRTL"
        Me.chkRTL.Size = New System.Drawing.Size(104, 24)
        Me.chkRTL.TabIndex = 24
        Me.chkRTL.Text = "Right to left"
        '
        'chkChatEnableSound
        '
        Me.chkChatEnableSound.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkChatEnableSound.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkChatEnableSound.Location = New System.Drawing.Point(107, 386)
        Me.chkChatEnableSound.Name = "chkChatEnableSound"
        Me.chkChatEnableSound.Size = New System.Drawing.Size(288, 24)
        Me.chkChatEnableSound.TabIndex = 25
        Me.chkChatEnableSound.Text = "Enable sound notification"
        '
        'chkChatPopUp
        '
        Me.chkChatPopUp.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkChatPopUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkChatPopUp.Location = New System.Drawing.Point(107, 418)
        Me.chkChatPopUp.Name = "chkChatPopUp"
        Me.chkChatPopUp.Size = New System.Drawing.Size(288, 24)
        Me.chkChatPopUp.TabIndex = 26
        Me.chkChatPopUp.Text = "Pop up on message arrival"
        '
        'chkChatOnTop
        '
        Me.chkChatOnTop.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkChatOnTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkChatOnTop.Location = New System.Drawing.Point(107, 450)
        Me.chkChatOnTop.Name = "chkChatOnTop"
        Me.chkChatOnTop.Size = New System.Drawing.Size(288, 24)
        Me.chkChatOnTop.TabIndex = 27
        Me.chkChatOnTop.Text = "Always on top"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(488, -32)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 32)
        Me.btnClose.TabIndex = 34
        Me.btnClose.Text = "close"
        '
        'chkChatHeader
        '
        Me.chkChatHeader.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkChatHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkChatHeader.Location = New System.Drawing.Point(107, 482)
        Me.chkChatHeader.Name = "chkChatHeader"
        Me.chkChatHeader.Size = New System.Drawing.Size(384, 24)
        Me.chkChatHeader.TabIndex = 35
        Me.chkChatHeader.Text = "Show chat messages and information in the same line"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(9, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(79, 615)
        Me.Panel2.TabIndex = 36
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 528)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(78, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'txtProxy
        '
        Me.txtProxy.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtProxy.Location = New System.Drawing.Point(226, 35)
        Me.txtProxy.Name = "txtProxy"
        Me.txtProxy.Size = New System.Drawing.Size(360, 25)
        Me.txtProxy.TabIndex = 37
        '
        'txtUsername
        '
        Me.txtUsername.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtUsername.Location = New System.Drawing.Point(226, 130)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(360, 25)
        Me.txtUsername.TabIndex = 38
        '
        'txtPW
        '
        Me.txtPW.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtPW.Location = New System.Drawing.Point(226, 189)
        Me.txtPW.Name = "txtPW"
        Me.txtPW.Size = New System.Drawing.Size(268, 25)
        Me.txtPW.TabIndex = 39
        '
        'txtDesc
        '
        Me.txtDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtDesc.Location = New System.Drawing.Point(226, 251)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(360, 25)
        Me.txtDesc.TabIndex = 40
        '
        'picSave
        '
        Me.picSave.Image = CType(resources.GetObject("picSave.Image"), System.Drawing.Image)
        Me.picSave.Location = New System.Drawing.Point(377, 551)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(75, 35)
        Me.picSave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSave.TabIndex = 77
        Me.picSave.TabStop = False
        '
        'picSaveNormal
        '
        Me.picSaveNormal.Image = CType(resources.GetObject("picSaveNormal.Image"), System.Drawing.Image)
        Me.picSaveNormal.Location = New System.Drawing.Point(608, 472)
        Me.picSaveNormal.Name = "picSaveNormal"
        Me.picSaveNormal.Size = New System.Drawing.Size(75, 35)
        Me.picSaveNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSaveNormal.TabIndex = 76
        Me.picSaveNormal.TabStop = False
        Me.picSaveNormal.Visible = False
        '
        'picSaveDown
        '
        Me.picSaveDown.Image = CType(resources.GetObject("picSaveDown.Image"), System.Drawing.Image)
        Me.picSaveDown.Location = New System.Drawing.Point(656, 472)
        Me.picSaveDown.Name = "picSaveDown"
        Me.picSaveDown.Size = New System.Drawing.Size(75, 35)
        Me.picSaveDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSaveDown.TabIndex = 75
        Me.picSaveDown.TabStop = False
        Me.picSaveDown.Visible = False
        '
        'picSaveHover
        '
        Me.picSaveHover.Image = CType(resources.GetObject("picSaveHover.Image"), System.Drawing.Image)
        Me.picSaveHover.Location = New System.Drawing.Point(704, 472)
        Me.picSaveHover.Name = "picSaveHover"
        Me.picSaveHover.Size = New System.Drawing.Size(75, 35)
        Me.picSaveHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSaveHover.TabIndex = 74
        Me.picSaveHover.TabStop = False
        Me.picSaveHover.Visible = False
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(600, 408)
        Me.picCancelNormal.Name = "picCancelNormal"
        Me.picCancelNormal.Size = New System.Drawing.Size(75, 35)
        Me.picCancelNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelNormal.TabIndex = 73
        Me.picCancelNormal.TabStop = False
        Me.picCancelNormal.Visible = False
        '
        'picCancelHover
        '
        Me.picCancelHover.Image = CType(resources.GetObject("picCancelHover.Image"), System.Drawing.Image)
        Me.picCancelHover.Location = New System.Drawing.Point(648, 408)
        Me.picCancelHover.Name = "picCancelHover"
        Me.picCancelHover.Size = New System.Drawing.Size(75, 35)
        Me.picCancelHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelHover.TabIndex = 72
        Me.picCancelHover.TabStop = False
        Me.picCancelHover.Visible = False
        '
        'picCancelDown
        '
        Me.picCancelDown.Image = CType(resources.GetObject("picCancelDown.Image"), System.Drawing.Image)
        Me.picCancelDown.Location = New System.Drawing.Point(688, 408)
        Me.picCancelDown.Name = "picCancelDown"
        Me.picCancelDown.Size = New System.Drawing.Size(75, 35)
        Me.picCancelDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelDown.TabIndex = 71
        Me.picCancelDown.TabStop = False
        Me.picCancelDown.Visible = False
        '
        'picCancel
        '
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(265, 551)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 70
        Me.picCancel.TabStop = False
        '
        'picChangeHover
        '
        Me.picChangeHover.Image = CType(resources.GetObject("picChangeHover.Image"), System.Drawing.Image)
        Me.picChangeHover.Location = New System.Drawing.Point(656, 240)
        Me.picChangeHover.Name = "picChangeHover"
        Me.picChangeHover.Size = New System.Drawing.Size(75, 35)
        Me.picChangeHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picChangeHover.TabIndex = 69
        Me.picChangeHover.TabStop = False
        Me.picChangeHover.Visible = False
        '
        'picChangeDown
        '
        Me.picChangeDown.Image = CType(resources.GetObject("picChangeDown.Image"), System.Drawing.Image)
        Me.picChangeDown.Location = New System.Drawing.Point(688, 240)
        Me.picChangeDown.Name = "picChangeDown"
        Me.picChangeDown.Size = New System.Drawing.Size(75, 35)
        Me.picChangeDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picChangeDown.TabIndex = 68
        Me.picChangeDown.TabStop = False
        Me.picChangeDown.Visible = False
        '
        'picChangeNormal
        '
        Me.picChangeNormal.Image = CType(resources.GetObject("picChangeNormal.Image"), System.Drawing.Image)
        Me.picChangeNormal.Location = New System.Drawing.Point(736, 240)
        Me.picChangeNormal.Name = "picChangeNormal"
        Me.picChangeNormal.Size = New System.Drawing.Size(75, 35)
        Me.picChangeNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picChangeNormal.TabIndex = 67
        Me.picChangeNormal.TabStop = False
        Me.picChangeNormal.Visible = False
        '
        'picChange
        '
        Me.picChange.Image = CType(resources.GetObject("picChange.Image"), System.Drawing.Image)
        Me.picChange.Location = New System.Drawing.Point(520, 189)
        Me.picChange.Name = "picChange"
        Me.picChange.Size = New System.Drawing.Size(75, 35)
        Me.picChange.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picChange.TabIndex = 66
        Me.picChange.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(89, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 78
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(89, 318)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(115, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 79
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(89, 92)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(84, 29)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 80
        Me.PictureBox4.TabStop = False
        '
        'chkAutoStart
        '
        Me.chkAutoStart.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkAutoStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkAutoStart.Location = New System.Drawing.Point(107, 512)
        Me.chkAutoStart.Name = "chkAutoStart"
        Me.chkAutoStart.Size = New System.Drawing.Size(368, 24)
        Me.chkAutoStart.TabIndex = 81
        Me.chkAutoStart.Text = "Run Velriren when Windows starts"
        '
        'frmConfig
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(601, 598)
        Me.Controls.Add(Me.chkAutoStart)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.picSave)
        Me.Controls.Add(Me.picSaveNormal)
        Me.Controls.Add(Me.picSaveDown)
        Me.Controls.Add(Me.picSaveHover)
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picCancelHover)
        Me.Controls.Add(Me.picCancelDown)
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.picChangeHover)
        Me.Controls.Add(Me.picChangeDown)
        Me.Controls.Add(Me.picChangeNormal)
        Me.Controls.Add(Me.picChange)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.txtPW)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.txtProxy)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.chkChatHeader)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.chkChatOnTop)
        Me.Controls.Add(Me.chkChatPopUp)
        Me.Controls.Add(Me.chkChatEnableSound)
        Me.Controls.Add(Me.chkRTL)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Velriren configuration"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSaveNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSaveDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSaveHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChangeHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChangeDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChangeNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkRTL As System.Windows.Forms.CheckBox
    Friend WithEvents chkChatEnableSound As System.Windows.Forms.CheckBox
    Friend WithEvents chkChatPopUp As System.Windows.Forms.CheckBox
    Friend WithEvents chkChatOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkChatHeader As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtProxy As RoundTextBox.RoundTextBox
    Friend WithEvents txtUsername As RoundTextBox.RoundTextBox
    Friend WithEvents txtPW As RoundTextBox.RoundTextBox
    Friend WithEvents txtDesc As RoundTextBox.RoundTextBox
    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelHover As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picChange As System.Windows.Forms.PictureBox
    Friend WithEvents picSave As System.Windows.Forms.PictureBox
    Friend WithEvents picSaveNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picSaveDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSaveHover As System.Windows.Forms.PictureBox
    Friend WithEvents picChangeHover As System.Windows.Forms.PictureBox
    Friend WithEvents picChangeDown As System.Windows.Forms.PictureBox
    Friend WithEvents picChangeNormal As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkAutoStart As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
