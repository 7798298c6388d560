<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGamePending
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

    Friend WithEvents lstPlayers As RoundTextBox.RoundListBox
    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelHover As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picStart As System.Windows.Forms.PictureBox
    Friend WithEvents picStartNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picStartHover As System.Windows.Forms.PictureBox
    Friend WithEvents picStartDown As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGamePending))
        Me.lstPlayers = New RoundTextBox.RoundListBox
        Me.picCancelNormal = New System.Windows.Forms.PictureBox
        Me.picCancelHover = New System.Windows.Forms.PictureBox
        Me.picCancelDown = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picStart = New System.Windows.Forms.PictureBox
        Me.picStartNormal = New System.Windows.Forms.PictureBox
        Me.picStartHover = New System.Windows.Forms.PictureBox
        Me.picStartDown = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstPlayers
        '
        Me.lstPlayers.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lstPlayers.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lstPlayers.Location = New System.Drawing.Point(40, 40)
        Me.lstPlayers.Name = "lstPlayers"
        Me.lstPlayers.Size = New System.Drawing.Size(304, 272)
        Me.lstPlayers.TabIndex = 29
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(456, 112)
        Me.picCancelNormal.Name = "picCancelNormal"
        Me.picCancelNormal.Size = New System.Drawing.Size(75, 35)
        Me.picCancelNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelNormal.TabIndex = 65
        Me.picCancelNormal.TabStop = False
        Me.picCancelNormal.Visible = False
        '
        'picCancelHover
        '
        Me.picCancelHover.Image = CType(resources.GetObject("picCancelHover.Image"), System.Drawing.Image)
        Me.picCancelHover.Location = New System.Drawing.Point(504, 112)
        Me.picCancelHover.Name = "picCancelHover"
        Me.picCancelHover.Size = New System.Drawing.Size(75, 35)
        Me.picCancelHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelHover.TabIndex = 64
        Me.picCancelHover.TabStop = False
        Me.picCancelHover.Visible = False
        '
        'picCancelDown
        '
        Me.picCancelDown.Image = CType(resources.GetObject("picCancelDown.Image"), System.Drawing.Image)
        Me.picCancelDown.Location = New System.Drawing.Point(544, 112)
        Me.picCancelDown.Name = "picCancelDown"
        Me.picCancelDown.Size = New System.Drawing.Size(75, 35)
        Me.picCancelDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelDown.TabIndex = 63
        Me.picCancelDown.TabStop = False
        Me.picCancelDown.Visible = False
        '
        'picCancel
        '
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(104, 319)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 62
        Me.picCancel.TabStop = False
        '
        'picStart
        '
        Me.picStart.Image = CType(resources.GetObject("picStart.Image"), System.Drawing.Image)
        Me.picStart.Location = New System.Drawing.Point(192, 319)
        Me.picStart.Name = "picStart"
        Me.picStart.Size = New System.Drawing.Size(85, 35)
        Me.picStart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStart.TabIndex = 66
        Me.picStart.TabStop = False
        '
        'picStartNormal
        '
        Me.picStartNormal.Image = CType(resources.GetObject("picStartNormal.Image"), System.Drawing.Image)
        Me.picStartNormal.Location = New System.Drawing.Point(424, 160)
        Me.picStartNormal.Name = "picStartNormal"
        Me.picStartNormal.Size = New System.Drawing.Size(85, 35)
        Me.picStartNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStartNormal.TabIndex = 69
        Me.picStartNormal.TabStop = False
        Me.picStartNormal.Visible = False
        '
        'picStartHover
        '
        Me.picStartHover.Image = CType(resources.GetObject("picStartHover.Image"), System.Drawing.Image)
        Me.picStartHover.Location = New System.Drawing.Point(496, 160)
        Me.picStartHover.Name = "picStartHover"
        Me.picStartHover.Size = New System.Drawing.Size(85, 35)
        Me.picStartHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStartHover.TabIndex = 68
        Me.picStartHover.TabStop = False
        Me.picStartHover.Visible = False
        '
        'picStartDown
        '
        Me.picStartDown.Image = CType(resources.GetObject("picStartDown.Image"), System.Drawing.Image)
        Me.picStartDown.Location = New System.Drawing.Point(568, 160)
        Me.picStartDown.Name = "picStartDown"
        Me.picStartDown.Size = New System.Drawing.Size(85, 35)
        Me.picStartDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStartDown.TabIndex = 67
        Me.picStartDown.TabStop = False
        Me.picStartDown.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(366, 29)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 70
        Me.PictureBox1.TabStop = False
        '
        'frmGamePending
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(378, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.picStartNormal)
        Me.Controls.Add(Me.picStartHover)
        Me.Controls.Add(Me.picStartDown)
        Me.Controls.Add(Me.picStart)
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picCancelHover)
        Me.Controls.Add(Me.picCancelDown)
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.lstPlayers)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGamePending"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Waiting..."
        Me.TopMost = True
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
