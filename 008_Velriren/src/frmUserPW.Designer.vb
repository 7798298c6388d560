Imports RoundTextBox

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserPW
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUsername As RoundTextBox.RoundTextBox
    Friend WithEvents txtPassword As RoundTextBox.RoundTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserPW))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUsername = New RoundTextBox.RoundTextBox()
        Me.txtPassword = New RoundTextBox.RoundTextBox()
        Me.picCancelNormal = New System.Windows.Forms.PictureBox()
        Me.picCancelHover = New System.Windows.Forms.PictureBox()
        Me.picCancelDown = New System.Windows.Forms.PictureBox()
        Me.picCancel = New System.Windows.Forms.PictureBox()
        Me.picOKHover = New System.Windows.Forms.PictureBox()
        Me.picOKDown = New System.Windows.Forms.PictureBox()
        Me.picOKNormal = New System.Windows.Forms.PictureBox()
        Me.picOK = New System.Windows.Forms.PictureBox()
        Me.lblError = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cntxtExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrRetry = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(544, 72)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 22)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(528, 40)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 22)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&OK"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(11, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "User name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Password"
        '
        'txtUsername
        '
        Me.txtUsername.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtUsername.Location = New System.Drawing.Point(91, 16)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(280, 25)
        Me.txtUsername.TabIndex = 28
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtPassword.Location = New System.Drawing.Point(91, 56)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(280, 25)
        Me.txtPassword.TabIndex = 29
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(456, 160)
        Me.picCancelNormal.Name = "picCancelNormal"
        Me.picCancelNormal.Size = New System.Drawing.Size(75, 35)
        Me.picCancelNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelNormal.TabIndex = 53
        Me.picCancelNormal.TabStop = False
        Me.picCancelNormal.Visible = False
        '
        'picCancelHover
        '
        Me.picCancelHover.Image = CType(resources.GetObject("picCancelHover.Image"), System.Drawing.Image)
        Me.picCancelHover.Location = New System.Drawing.Point(512, 160)
        Me.picCancelHover.Name = "picCancelHover"
        Me.picCancelHover.Size = New System.Drawing.Size(75, 35)
        Me.picCancelHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelHover.TabIndex = 52
        Me.picCancelHover.TabStop = False
        Me.picCancelHover.Visible = False
        '
        'picCancelDown
        '
        Me.picCancelDown.Image = CType(resources.GetObject("picCancelDown.Image"), System.Drawing.Image)
        Me.picCancelDown.Location = New System.Drawing.Point(568, 160)
        Me.picCancelDown.Name = "picCancelDown"
        Me.picCancelDown.Size = New System.Drawing.Size(75, 35)
        Me.picCancelDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelDown.TabIndex = 51
        Me.picCancelDown.TabStop = False
        Me.picCancelDown.Visible = False
        '
        'picCancel
        '
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(110, 151)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 50
        Me.picCancel.TabStop = False
        '
        'picOKHover
        '
        Me.picOKHover.Image = CType(resources.GetObject("picOKHover.Image"), System.Drawing.Image)
        Me.picOKHover.Location = New System.Drawing.Point(464, 112)
        Me.picOKHover.Name = "picOKHover"
        Me.picOKHover.Size = New System.Drawing.Size(75, 35)
        Me.picOKHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKHover.TabIndex = 49
        Me.picOKHover.TabStop = False
        Me.picOKHover.Visible = False
        '
        'picOKDown
        '
        Me.picOKDown.Image = CType(resources.GetObject("picOKDown.Image"), System.Drawing.Image)
        Me.picOKDown.Location = New System.Drawing.Point(496, 112)
        Me.picOKDown.Name = "picOKDown"
        Me.picOKDown.Size = New System.Drawing.Size(75, 35)
        Me.picOKDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKDown.TabIndex = 48
        Me.picOKDown.TabStop = False
        Me.picOKDown.Visible = False
        '
        'picOKNormal
        '
        Me.picOKNormal.Image = CType(resources.GetObject("picOKNormal.Image"), System.Drawing.Image)
        Me.picOKNormal.Location = New System.Drawing.Point(544, 112)
        Me.picOKNormal.Name = "picOKNormal"
        Me.picOKNormal.Size = New System.Drawing.Size(75, 35)
        Me.picOKNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKNormal.TabIndex = 47
        Me.picOKNormal.TabStop = False
        Me.picOKNormal.Visible = False
        '
        'picOK
        '
        Me.picOK.Image = CType(resources.GetObject("picOK.Image"), System.Drawing.Image)
        Me.picOK.Location = New System.Drawing.Point(198, 151)
        Me.picOK.Name = "picOK"
        Me.picOK.Size = New System.Drawing.Size(75, 35)
        Me.picOK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOK.TabIndex = 46
        Me.picOK.TabStop = False
        '
        'lblError
        '
        Me.lblError.AutoSize = True
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        Me.lblError.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblError.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Firebrick
        Me.lblError.Location = New System.Drawing.Point(12, 101)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(0, 16)
        Me.lblError.TabIndex = 56
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Velriren - Connecting"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cntxtExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 48)
        '
        'cntxtExit
        '
        Me.cntxtExit.Name = "cntxtExit"
        Me.cntxtExit.Size = New System.Drawing.Size(152, 22)
        Me.cntxtExit.Text = "E&xit"
        '
        'tmrRetry
        '
        Me.tmrRetry.Interval = 6000
        '
        'frmUserPW
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(383, 198)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picCancelHover)
        Me.Controls.Add(Me.picCancelDown)
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.picOKHover)
        Me.Controls.Add(Me.picOKDown)
        Me.Controls.Add(Me.picOKNormal)
        Me.Controls.Add(Me.picOK)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserPW"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Velriren - Please identify"
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelHover As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picOKHover As System.Windows.Forms.PictureBox
    Friend WithEvents picOKDown As System.Windows.Forms.PictureBox
    Friend WithEvents picOKNormal As System.Windows.Forms.PictureBox
    Friend WithEvents lblError As System.Windows.Forms.Label
    Public WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cntxtExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrRetry As System.Windows.Forms.Timer
    Friend WithEvents picOK As System.Windows.Forms.PictureBox
End Class
