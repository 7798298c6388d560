<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstallGames
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lstProp As RoundTextBox.RoundListBox
    Friend WithEvents lstGames As RoundTextBox.RoundListBox
    Friend WithEvents picInstallDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picInstall As System.Windows.Forms.PictureBox
    Friend WithEvents picInstallDown As System.Windows.Forms.PictureBox
    Friend WithEvents picInstallHover As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picInstallNormal As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInstallGames))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.lstProp = New RoundTextBox.RoundListBox
        Me.lstGames = New RoundTextBox.RoundListBox
        Me.picInstallDisabled = New System.Windows.Forms.PictureBox
        Me.picInstall = New System.Windows.Forms.PictureBox
        Me.picInstallDown = New System.Windows.Forms.PictureBox
        Me.picInstallHover = New System.Windows.Forms.PictureBox
        Me.picInstallNormal = New System.Windows.Forms.PictureBox
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInstallDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInstall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInstallDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInstallHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInstallNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(9, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(78, 635)
        Me.Panel2.TabIndex = 27
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 536)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 67
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(70, 106)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(95, 406)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(182, 28)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 71
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(87, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(195, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 70
        Me.PictureBox3.TabStop = False
        '
        'lstProp
        '
        Me.lstProp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProp.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lstProp.Location = New System.Drawing.Point(95, 438)
        Me.lstProp.Name = "lstProp"
        Me.lstProp.Size = New System.Drawing.Size(612, 108)
        Me.lstProp.TabIndex = 69
        '
        'lstGames
        '
        Me.lstGames.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstGames.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lstGames.Location = New System.Drawing.Point(87, 37)
        Me.lstGames.Name = "lstGames"
        Me.lstGames.Size = New System.Drawing.Size(620, 345)
        Me.lstGames.TabIndex = 68
        '
        'picInstallDisabled
        '
        Me.picInstallDisabled.Image = CType(resources.GetObject("picInstallDisabled.Image"), System.Drawing.Image)
        Me.picInstallDisabled.Location = New System.Drawing.Point(600, 456)
        Me.picInstallDisabled.Name = "picInstallDisabled"
        Me.picInstallDisabled.Size = New System.Drawing.Size(75, 35)
        Me.picInstallDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picInstallDisabled.TabIndex = 77
        Me.picInstallDisabled.TabStop = False
        Me.picInstallDisabled.Visible = False
        '
        'picInstall
        '
        Me.picInstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInstall.Enabled = False
        Me.picInstall.Image = CType(resources.GetObject("picInstall.Image"), System.Drawing.Image)
        Me.picInstall.Location = New System.Drawing.Point(487, 559)
        Me.picInstall.Name = "picInstall"
        Me.picInstall.Size = New System.Drawing.Size(75, 35)
        Me.picInstall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picInstall.TabIndex = 76
        Me.picInstall.TabStop = False
        '
        'picInstallDown
        '
        Me.picInstallDown.Image = CType(resources.GetObject("picInstallDown.Image"), System.Drawing.Image)
        Me.picInstallDown.Location = New System.Drawing.Point(528, 456)
        Me.picInstallDown.Name = "picInstallDown"
        Me.picInstallDown.Size = New System.Drawing.Size(75, 35)
        Me.picInstallDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picInstallDown.TabIndex = 75
        Me.picInstallDown.TabStop = False
        Me.picInstallDown.Visible = False
        '
        'picInstallHover
        '
        Me.picInstallHover.Image = CType(resources.GetObject("picInstallHover.Image"), System.Drawing.Image)
        Me.picInstallHover.Location = New System.Drawing.Point(600, 432)
        Me.picInstallHover.Name = "picInstallHover"
        Me.picInstallHover.Size = New System.Drawing.Size(75, 35)
        Me.picInstallHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picInstallHover.TabIndex = 74
        Me.picInstallHover.TabStop = False
        Me.picInstallHover.Visible = False
        '
        'picInstallNormal
        '
        Me.picInstallNormal.Image = CType(resources.GetObject("picInstallNormal.Image"), System.Drawing.Image)
        Me.picInstallNormal.Location = New System.Drawing.Point(528, 432)
        Me.picInstallNormal.Name = "picInstallNormal"
        Me.picInstallNormal.Size = New System.Drawing.Size(75, 35)
        Me.picInstallNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picInstallNormal.TabIndex = 73
        Me.picInstallNormal.TabStop = False
        Me.picInstallNormal.Visible = False
        '
        'frmInstallGames
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(719, 606)
        Me.Controls.Add(Me.picInstallDisabled)
        Me.Controls.Add(Me.picInstall)
        Me.Controls.Add(Me.picInstallDown)
        Me.Controls.Add(Me.picInstallHover)
        Me.Controls.Add(Me.picInstallNormal)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lstProp)
        Me.Controls.Add(Me.lstGames)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInstallGames"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find new games"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInstallDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInstall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInstallDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInstallHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInstallNormal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
