<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetPW
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picOK As System.Windows.Forms.PictureBox
    Friend WithEvents txtConfirm As RoundTextBox.RoundTextBox
    Friend WithEvents txtPassword As RoundTextBox.RoundTextBox
    Friend WithEvents txtoldPass As RoundTextBox.RoundTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelHover As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelDown As System.Windows.Forms.PictureBox
    Friend WithEvents picOKHover As System.Windows.Forms.PictureBox
    Friend WithEvents picOKDown As System.Windows.Forms.PictureBox
    Friend WithEvents picOKNormal As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetPW))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.picCancel = New System.Windows.Forms.PictureBox()
        Me.picOK = New System.Windows.Forms.PictureBox()
        Me.txtConfirm = New RoundTextBox.RoundTextBox()
        Me.txtPassword = New RoundTextBox.RoundTextBox()
        Me.txtoldPass = New RoundTextBox.RoundTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.picCancelNormal = New System.Windows.Forms.PictureBox()
        Me.picCancelHover = New System.Windows.Forms.PictureBox()
        Me.picCancelDown = New System.Windows.Forms.PictureBox()
        Me.picOKHover = New System.Windows.Forms.PictureBox()
        Me.picOKDown = New System.Windows.Forms.PictureBox()
        Me.picOKNormal = New System.Windows.Forms.PictureBox()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(352, 280)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 22)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(440, 280)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 22)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&OK"
        '
        'picCancel
        '
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(133, 134)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 58
        Me.picCancel.TabStop = False
        '
        'picOK
        '
        Me.picOK.Image = CType(resources.GetObject("picOK.Image"), System.Drawing.Image)
        Me.picOK.Location = New System.Drawing.Point(237, 134)
        Me.picOK.Name = "picOK"
        Me.picOK.Size = New System.Drawing.Size(75, 35)
        Me.picOK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOK.TabIndex = 57
        Me.picOK.TabStop = False
        '
        'txtConfirm
        '
        Me.txtConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtConfirm.Location = New System.Drawing.Point(112, 94)
        Me.txtConfirm.Name = "txtConfirm"
        Me.txtConfirm.Size = New System.Drawing.Size(280, 25)
        Me.txtConfirm.TabIndex = 56
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtPassword.Location = New System.Drawing.Point(112, 53)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(280, 25)
        Me.txtPassword.TabIndex = 55
        '
        'txtoldPass
        '
        Me.txtoldPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtoldPass.Location = New System.Drawing.Point(112, 12)
        Me.txtoldPass.Name = "txtoldPass"
        Me.txtoldPass.Size = New System.Drawing.Size(280, 25)
        Me.txtoldPass.TabIndex = 54
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Confirm"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 16)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "New password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Old password"
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(448, 128)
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
        Me.picCancelHover.Location = New System.Drawing.Point(496, 128)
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
        Me.picCancelDown.Location = New System.Drawing.Point(536, 128)
        Me.picCancelDown.Name = "picCancelDown"
        Me.picCancelDown.Size = New System.Drawing.Size(75, 35)
        Me.picCancelDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelDown.TabIndex = 63
        Me.picCancelDown.TabStop = False
        Me.picCancelDown.Visible = False
        '
        'picOKHover
        '
        Me.picOKHover.Image = CType(resources.GetObject("picOKHover.Image"), System.Drawing.Image)
        Me.picOKHover.Location = New System.Drawing.Point(488, 56)
        Me.picOKHover.Name = "picOKHover"
        Me.picOKHover.Size = New System.Drawing.Size(75, 35)
        Me.picOKHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKHover.TabIndex = 62
        Me.picOKHover.TabStop = False
        Me.picOKHover.Visible = False
        '
        'picOKDown
        '
        Me.picOKDown.Image = CType(resources.GetObject("picOKDown.Image"), System.Drawing.Image)
        Me.picOKDown.Location = New System.Drawing.Point(488, 96)
        Me.picOKDown.Name = "picOKDown"
        Me.picOKDown.Size = New System.Drawing.Size(75, 35)
        Me.picOKDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKDown.TabIndex = 61
        Me.picOKDown.TabStop = False
        Me.picOKDown.Visible = False
        '
        'picOKNormal
        '
        Me.picOKNormal.Image = CType(resources.GetObject("picOKNormal.Image"), System.Drawing.Image)
        Me.picOKNormal.Location = New System.Drawing.Point(536, 96)
        Me.picOKNormal.Name = "picOKNormal"
        Me.picOKNormal.Size = New System.Drawing.Size(75, 35)
        Me.picOKNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKNormal.TabIndex = 60
        Me.picOKNormal.TabStop = False
        Me.picOKNormal.Visible = False
        '
        'frmSetPW
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(418, 182)
        Me.ControlBox = False
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picCancelHover)
        Me.Controls.Add(Me.picCancelDown)
        Me.Controls.Add(Me.picOKHover)
        Me.Controls.Add(Me.picOKDown)
        Me.Controls.Add(Me.picOKNormal)
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.picOK)
        Me.Controls.Add(Me.txtConfirm)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtoldPass)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetPW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change password"
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
