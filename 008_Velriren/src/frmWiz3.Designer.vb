<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWiz3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents lblDeviceName As System.Windows.Forms.Label
    Friend WithEvents lblExample As System.Windows.Forms.Label
    Friend WithEvents lblDeviceType As System.Windows.Forms.Label
    Friend WithEvents lblDeviceNameText As System.Windows.Forms.Label
    Friend WithEvents chkRightToLeft As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbDeviceName As RoundTextBox.RoundComboBox
    Friend WithEvents txtDeviceName As RoundTextBox.RoundTextBox
    Friend WithEvents cmbDeviceType As RoundTextBox.RoundComboBox
    Friend WithEvents picTitle1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle2 As System.Windows.Forms.PictureBox
    Friend WithEvents picFinishHover As System.Windows.Forms.PictureBox
    Friend WithEvents picFinishDown As System.Windows.Forms.PictureBox
    Friend WithEvents picFinishNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picFinish As System.Windows.Forms.PictureBox
    Friend WithEvents picNextHover As System.Windows.Forms.PictureBox
    Friend WithEvents picNextClick As System.Windows.Forms.PictureBox
    Friend WithEvents picNextNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picNext As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelHover As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelClick As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picBackDown As System.Windows.Forms.PictureBox
    Friend WithEvents picBackHover As System.Windows.Forms.PictureBox
    Friend WithEvents picBackNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picFinishDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picNextDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents chkAutoStart As System.Windows.Forms.CheckBox
    Friend WithEvents picBackDisabled As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWiz3))
        Me.btnFinish = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chkRightToLeft = New System.Windows.Forms.CheckBox
        Me.lblExample = New System.Windows.Forms.Label
        Me.lblDeviceType = New System.Windows.Forms.Label
        Me.lblDeviceNameText = New System.Windows.Forms.Label
        Me.lblDeviceName = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picTitle1 = New System.Windows.Forms.PictureBox
        Me.cmbDeviceName = New RoundTextBox.RoundComboBox
        Me.txtDeviceName = New RoundTextBox.RoundTextBox
        Me.cmbDeviceType = New RoundTextBox.RoundComboBox
        Me.picTitle2 = New System.Windows.Forms.PictureBox
        Me.picFinishHover = New System.Windows.Forms.PictureBox
        Me.picFinishDown = New System.Windows.Forms.PictureBox
        Me.picFinishNormal = New System.Windows.Forms.PictureBox
        Me.picFinish = New System.Windows.Forms.PictureBox
        Me.picNextHover = New System.Windows.Forms.PictureBox
        Me.picNextClick = New System.Windows.Forms.PictureBox
        Me.picNextNormal = New System.Windows.Forms.PictureBox
        Me.picNext = New System.Windows.Forms.PictureBox
        Me.picCancelHover = New System.Windows.Forms.PictureBox
        Me.picCancelClick = New System.Windows.Forms.PictureBox
        Me.picCancelNormal = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picBackDown = New System.Windows.Forms.PictureBox
        Me.picBackHover = New System.Windows.Forms.PictureBox
        Me.picBackNormal = New System.Windows.Forms.PictureBox
        Me.picBack = New System.Windows.Forms.PictureBox
        Me.picFinishDisabled = New System.Windows.Forms.PictureBox
        Me.picNextDisabled = New System.Windows.Forms.PictureBox
        Me.picBackDisabled = New System.Windows.Forms.PictureBox
        Me.chkAutoStart = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFinishHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFinishDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFinishNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFinish, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNextHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNextClick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNextNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelClick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBackDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBackHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBackNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFinishDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNextDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBackDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.AliceBlue
        Me.btnFinish.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnFinish.Location = New System.Drawing.Point(520, 504)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(75, 32)
        Me.btnFinish.TabIndex = 8
        Me.btnFinish.Text = "&Finish"
        Me.btnFinish.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.AliceBlue
        Me.btnNext.Location = New System.Drawing.Point(416, 504)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 32)
        Me.btnNext.TabIndex = 7
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.AliceBlue
        Me.btnBack.Location = New System.Drawing.Point(312, 504)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 32)
        Me.btnBack.TabIndex = 6
        Me.btnBack.Text = "< &Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.AliceBlue
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(208, 504)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 32)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'chkRightToLeft
        '
        Me.chkRightToLeft.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkRightToLeft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkRightToLeft.Location = New System.Drawing.Point(168, 92)
        Me.chkRightToLeft.Name = "chkRightToLeft"
        Me.chkRightToLeft.Size = New System.Drawing.Size(104, 24)
        Me.chkRightToLeft.TabIndex = 1
        Me.chkRightToLeft.Text = "Right to left"
        '
        'lblExample
        '
        Me.lblExample.AutoSize = True
        Me.lblExample.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblExample.ForeColor = System.Drawing.Color.Gray
        Me.lblExample.Location = New System.Drawing.Point(304, 240)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.Size = New System.Drawing.Size(199, 16)
        Me.lblExample.TabIndex = 26
        Me.lblExample.Text = "For example: Home, Work, etc..."
        '
        'lblDeviceType
        '
        Me.lblDeviceType.AutoSize = True
        Me.lblDeviceType.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDeviceType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDeviceType.Location = New System.Drawing.Point(168, 280)
        Me.lblDeviceType.Name = "lblDeviceType"
        Me.lblDeviceType.Size = New System.Drawing.Size(75, 16)
        Me.lblDeviceType.TabIndex = 25
        Me.lblDeviceType.Text = "Device type"
        '
        'lblDeviceNameText
        '
        Me.lblDeviceNameText.AutoSize = True
        Me.lblDeviceNameText.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDeviceNameText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDeviceNameText.Location = New System.Drawing.Point(168, 224)
        Me.lblDeviceNameText.Name = "lblDeviceNameText"
        Me.lblDeviceNameText.Size = New System.Drawing.Size(91, 16)
        Me.lblDeviceNameText.TabIndex = 24
        Me.lblDeviceNameText.Text = "New computer"
        '
        'lblDeviceName
        '
        Me.lblDeviceName.AutoSize = True
        Me.lblDeviceName.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDeviceName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDeviceName.Location = New System.Drawing.Point(168, 160)
        Me.lblDeviceName.Name = "lblDeviceName"
        Me.lblDeviceName.Size = New System.Drawing.Size(113, 16)
        Me.lblDeviceName.TabIndex = 13
        Me.lblDeviceName.Text = "Existing computer"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(9, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 579)
        Me.Panel2.TabIndex = 38
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 392)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 117)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'picTitle1
        '
        Me.picTitle1.Image = CType(resources.GetObject("picTitle1.Image"), System.Drawing.Image)
        Me.picTitle1.Location = New System.Drawing.Point(152, 24)
        Me.picTitle1.Name = "picTitle1"
        Me.picTitle1.Size = New System.Drawing.Size(434, 62)
        Me.picTitle1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle1.TabIndex = 46
        Me.picTitle1.TabStop = False
        '
        'cmbDeviceName
        '
        Me.cmbDeviceName.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cmbDeviceName.Location = New System.Drawing.Point(296, 160)
        Me.cmbDeviceName.Name = "cmbDeviceName"
        Me.cmbDeviceName.Size = New System.Drawing.Size(336, 24)
        Me.cmbDeviceName.TabIndex = 2
        '
        'txtDeviceName
        '
        Me.txtDeviceName.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtDeviceName.Location = New System.Drawing.Point(296, 216)
        Me.txtDeviceName.Name = "txtDeviceName"
        Me.txtDeviceName.Size = New System.Drawing.Size(336, 25)
        Me.txtDeviceName.TabIndex = 3
        '
        'cmbDeviceType
        '
        Me.cmbDeviceType.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cmbDeviceType.Location = New System.Drawing.Point(296, 280)
        Me.cmbDeviceType.Name = "cmbDeviceType"
        Me.cmbDeviceType.Size = New System.Drawing.Size(336, 24)
        Me.cmbDeviceType.TabIndex = 4
        '
        'picTitle2
        '
        Me.picTitle2.Image = CType(resources.GetObject("picTitle2.Image"), System.Drawing.Image)
        Me.picTitle2.Location = New System.Drawing.Point(152, 24)
        Me.picTitle2.Name = "picTitle2"
        Me.picTitle2.Size = New System.Drawing.Size(115, 24)
        Me.picTitle2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle2.TabIndex = 50
        Me.picTitle2.TabStop = False
        Me.picTitle2.Visible = False
        '
        'picFinishHover
        '
        Me.picFinishHover.Image = CType(resources.GetObject("picFinishHover.Image"), System.Drawing.Image)
        Me.picFinishHover.Location = New System.Drawing.Point(512, 296)
        Me.picFinishHover.Name = "picFinishHover"
        Me.picFinishHover.Size = New System.Drawing.Size(75, 35)
        Me.picFinishHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFinishHover.TabIndex = 97
        Me.picFinishHover.TabStop = False
        Me.picFinishHover.Visible = False
        '
        'picFinishDown
        '
        Me.picFinishDown.Image = CType(resources.GetObject("picFinishDown.Image"), System.Drawing.Image)
        Me.picFinishDown.Location = New System.Drawing.Point(512, 328)
        Me.picFinishDown.Name = "picFinishDown"
        Me.picFinishDown.Size = New System.Drawing.Size(75, 35)
        Me.picFinishDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFinishDown.TabIndex = 96
        Me.picFinishDown.TabStop = False
        Me.picFinishDown.Visible = False
        '
        'picFinishNormal
        '
        Me.picFinishNormal.Image = CType(resources.GetObject("picFinishNormal.Image"), System.Drawing.Image)
        Me.picFinishNormal.Location = New System.Drawing.Point(512, 360)
        Me.picFinishNormal.Name = "picFinishNormal"
        Me.picFinishNormal.Size = New System.Drawing.Size(75, 35)
        Me.picFinishNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFinishNormal.TabIndex = 95
        Me.picFinishNormal.TabStop = False
        Me.picFinishNormal.Visible = False
        '
        'picFinish
        '
        Me.picFinish.Image = CType(resources.GetObject("picFinish.Image"), System.Drawing.Image)
        Me.picFinish.Location = New System.Drawing.Point(560, 432)
        Me.picFinish.Name = "picFinish"
        Me.picFinish.Size = New System.Drawing.Size(75, 35)
        Me.picFinish.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFinish.TabIndex = 94
        Me.picFinish.TabStop = False
        '
        'picNextHover
        '
        Me.picNextHover.Image = CType(resources.GetObject("picNextHover.Image"), System.Drawing.Image)
        Me.picNextHover.Location = New System.Drawing.Point(408, 296)
        Me.picNextHover.Name = "picNextHover"
        Me.picNextHover.Size = New System.Drawing.Size(75, 35)
        Me.picNextHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNextHover.TabIndex = 92
        Me.picNextHover.TabStop = False
        Me.picNextHover.Visible = False
        '
        'picNextClick
        '
        Me.picNextClick.Image = CType(resources.GetObject("picNextClick.Image"), System.Drawing.Image)
        Me.picNextClick.Location = New System.Drawing.Point(408, 328)
        Me.picNextClick.Name = "picNextClick"
        Me.picNextClick.Size = New System.Drawing.Size(75, 35)
        Me.picNextClick.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNextClick.TabIndex = 91
        Me.picNextClick.TabStop = False
        Me.picNextClick.Visible = False
        '
        'picNextNormal
        '
        Me.picNextNormal.Image = CType(resources.GetObject("picNextNormal.Image"), System.Drawing.Image)
        Me.picNextNormal.Location = New System.Drawing.Point(408, 360)
        Me.picNextNormal.Name = "picNextNormal"
        Me.picNextNormal.Size = New System.Drawing.Size(75, 35)
        Me.picNextNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNextNormal.TabIndex = 90
        Me.picNextNormal.TabStop = False
        Me.picNextNormal.Visible = False
        '
        'picNext
        '
        Me.picNext.Image = CType(resources.GetObject("picNext.Image"), System.Drawing.Image)
        Me.picNext.Location = New System.Drawing.Point(416, 432)
        Me.picNext.Name = "picNext"
        Me.picNext.Size = New System.Drawing.Size(75, 35)
        Me.picNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNext.TabIndex = 89
        Me.picNext.TabStop = False
        '
        'picCancelHover
        '
        Me.picCancelHover.Image = CType(resources.GetObject("picCancelHover.Image"), System.Drawing.Image)
        Me.picCancelHover.Location = New System.Drawing.Point(200, 304)
        Me.picCancelHover.Name = "picCancelHover"
        Me.picCancelHover.Size = New System.Drawing.Size(75, 35)
        Me.picCancelHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelHover.TabIndex = 88
        Me.picCancelHover.TabStop = False
        Me.picCancelHover.Visible = False
        '
        'picCancelClick
        '
        Me.picCancelClick.Image = CType(resources.GetObject("picCancelClick.Image"), System.Drawing.Image)
        Me.picCancelClick.Location = New System.Drawing.Point(200, 336)
        Me.picCancelClick.Name = "picCancelClick"
        Me.picCancelClick.Size = New System.Drawing.Size(75, 35)
        Me.picCancelClick.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelClick.TabIndex = 87
        Me.picCancelClick.TabStop = False
        Me.picCancelClick.Visible = False
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(200, 368)
        Me.picCancelNormal.Name = "picCancelNormal"
        Me.picCancelNormal.Size = New System.Drawing.Size(75, 35)
        Me.picCancelNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelNormal.TabIndex = 86
        Me.picCancelNormal.TabStop = False
        Me.picCancelNormal.Visible = False
        '
        'picCancel
        '
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(184, 432)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 85
        Me.picCancel.TabStop = False
        '
        'picBackDown
        '
        Me.picBackDown.Image = CType(resources.GetObject("picBackDown.Image"), System.Drawing.Image)
        Me.picBackDown.Location = New System.Drawing.Point(304, 336)
        Me.picBackDown.Name = "picBackDown"
        Me.picBackDown.Size = New System.Drawing.Size(75, 35)
        Me.picBackDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBackDown.TabIndex = 83
        Me.picBackDown.TabStop = False
        Me.picBackDown.Visible = False
        '
        'picBackHover
        '
        Me.picBackHover.Image = CType(resources.GetObject("picBackHover.Image"), System.Drawing.Image)
        Me.picBackHover.Location = New System.Drawing.Point(304, 304)
        Me.picBackHover.Name = "picBackHover"
        Me.picBackHover.Size = New System.Drawing.Size(75, 35)
        Me.picBackHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBackHover.TabIndex = 82
        Me.picBackHover.TabStop = False
        Me.picBackHover.Visible = False
        '
        'picBackNormal
        '
        Me.picBackNormal.Image = CType(resources.GetObject("picBackNormal.Image"), System.Drawing.Image)
        Me.picBackNormal.Location = New System.Drawing.Point(304, 368)
        Me.picBackNormal.Name = "picBackNormal"
        Me.picBackNormal.Size = New System.Drawing.Size(75, 35)
        Me.picBackNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBackNormal.TabIndex = 81
        Me.picBackNormal.TabStop = False
        Me.picBackNormal.Visible = False
        '
        'picBack
        '
        Me.picBack.Image = CType(resources.GetObject("picBack.Image"), System.Drawing.Image)
        Me.picBack.Location = New System.Drawing.Point(312, 432)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(75, 35)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBack.TabIndex = 80
        Me.picBack.TabStop = False
        '
        'picFinishDisabled
        '
        Me.picFinishDisabled.Image = CType(resources.GetObject("picFinishDisabled.Image"), System.Drawing.Image)
        Me.picFinishDisabled.Location = New System.Drawing.Point(504, 264)
        Me.picFinishDisabled.Name = "picFinishDisabled"
        Me.picFinishDisabled.Size = New System.Drawing.Size(75, 35)
        Me.picFinishDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFinishDisabled.TabIndex = 100
        Me.picFinishDisabled.TabStop = False
        Me.picFinishDisabled.Visible = False
        '
        'picNextDisabled
        '
        Me.picNextDisabled.Image = CType(resources.GetObject("picNextDisabled.Image"), System.Drawing.Image)
        Me.picNextDisabled.Location = New System.Drawing.Point(400, 264)
        Me.picNextDisabled.Name = "picNextDisabled"
        Me.picNextDisabled.Size = New System.Drawing.Size(75, 35)
        Me.picNextDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNextDisabled.TabIndex = 99
        Me.picNextDisabled.TabStop = False
        Me.picNextDisabled.Visible = False
        '
        'picBackDisabled
        '
        Me.picBackDisabled.Image = CType(resources.GetObject("picBackDisabled.Image"), System.Drawing.Image)
        Me.picBackDisabled.Location = New System.Drawing.Point(296, 272)
        Me.picBackDisabled.Name = "picBackDisabled"
        Me.picBackDisabled.Size = New System.Drawing.Size(75, 35)
        Me.picBackDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBackDisabled.TabIndex = 98
        Me.picBackDisabled.TabStop = False
        Me.picBackDisabled.Visible = False
        '
        'chkAutoStart
        '
        Me.chkAutoStart.Checked = True
        Me.chkAutoStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoStart.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkAutoStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkAutoStart.Location = New System.Drawing.Point(168, 122)
        Me.chkAutoStart.Name = "chkAutoStart"
        Me.chkAutoStart.Size = New System.Drawing.Size(437, 24)
        Me.chkAutoStart.TabIndex = 101
        Me.chkAutoStart.Text = "Run Velriren when Windows starts"
        Me.chkAutoStart.Visible = False
        '
        'frmWiz3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(690, 504)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkAutoStart)
        Me.Controls.Add(Me.picFinishDisabled)
        Me.Controls.Add(Me.picNextDisabled)
        Me.Controls.Add(Me.picBackDisabled)
        Me.Controls.Add(Me.picFinishHover)
        Me.Controls.Add(Me.picFinishDown)
        Me.Controls.Add(Me.picFinishNormal)
        Me.Controls.Add(Me.picFinish)
        Me.Controls.Add(Me.picNextHover)
        Me.Controls.Add(Me.picNextClick)
        Me.Controls.Add(Me.picNextNormal)
        Me.Controls.Add(Me.picNext)
        Me.Controls.Add(Me.picCancelHover)
        Me.Controls.Add(Me.picCancelClick)
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.picBackDown)
        Me.Controls.Add(Me.picBackHover)
        Me.Controls.Add(Me.picBackNormal)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.picTitle2)
        Me.Controls.Add(Me.cmbDeviceType)
        Me.Controls.Add(Me.txtDeviceName)
        Me.Controls.Add(Me.cmbDeviceName)
        Me.Controls.Add(Me.picTitle1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.lblDeviceType)
        Me.Controls.Add(Me.lblExample)
        Me.Controls.Add(Me.chkRightToLeft)
        Me.Controls.Add(Me.lblDeviceNameText)
        Me.Controls.Add(Me.lblDeviceName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmWiz3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Velriren configuration wizard  (3 of 3)"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFinishHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFinishDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFinishNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFinish, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNextHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNextClick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNextNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelClick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBackDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBackHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBackNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFinishDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNextDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBackDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
