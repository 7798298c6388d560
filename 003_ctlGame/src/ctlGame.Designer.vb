Partial Public Class ctlGame

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents tmrOpen As System.Windows.Forms.Timer
    Friend WithEvents tmrClose As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlGame))
        Me.tmrOpen = New System.Windows.Forms.Timer(Me.components)
        Me.tmrClose = New System.Windows.Forms.Timer(Me.components)
        Me.From = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblSentOn = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblSubject = New System.Windows.Forms.Label
        Me.picOK = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picCancelNormal = New System.Windows.Forms.PictureBox
        Me.picOKNormal = New System.Windows.Forms.PictureBox
        Me.picCancelDown = New System.Windows.Forms.PictureBox
        Me.picOKDown = New System.Windows.Forms.PictureBox
        Me.picCancelOver = New System.Windows.Forms.PictureBox
        Me.picOKOver = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrOpen
        '
        Me.tmrOpen.Interval = 10
        '
        'tmrClose
        '
        Me.tmrClose.Interval = 10
        '
        'From
        '
        Me.From.AutoSize = True
        Me.From.BackColor = System.Drawing.Color.White
        Me.From.ForeColor = System.Drawing.Color.SteelBlue
        Me.From.Location = New System.Drawing.Point(48, 16)
        Me.From.Name = "From"
        Me.From.Size = New System.Drawing.Size(45, 16)
        Me.From.TabIndex = 6
        Me.From.Text = "Subject "
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(69, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Sent on :"
        '
        'lblSentOn
        '
        Me.lblSentOn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSentOn.BackColor = System.Drawing.Color.Transparent
        Me.lblSentOn.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblSentOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSentOn.Location = New System.Drawing.Point(141, 41)
        Me.lblSentOn.Name = "lblSentOn"
        Me.lblSentOn.Size = New System.Drawing.Size(215, 18)
        Me.lblSentOn.TabIndex = 8
        Me.lblSentOn.Text = "sent"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'lblSubject
        '
        Me.lblSubject.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubject.BackColor = System.Drawing.Color.Transparent
        Me.lblSubject.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSubject.Location = New System.Drawing.Point(61, 12)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(295, 21)
        Me.lblSubject.TabIndex = 13
        Me.lblSubject.Text = "sent"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picOK
        '
        Me.picOK.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picOK.Image = CType(resources.GetObject("picOK.Image"), System.Drawing.Image)
        Me.picOK.Location = New System.Drawing.Point(362, 18)
        Me.picOK.Name = "picOK"
        Me.picOK.Size = New System.Drawing.Size(75, 35)
        Me.picOK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOK.TabIndex = 14
        Me.picOK.TabStop = False
        '
        'picCancel
        '
        Me.picCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(443, 18)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 15
        Me.picCancel.TabStop = False
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(464, 88)
        Me.picCancelNormal.Name = "picCancelNormal"
        Me.picCancelNormal.Size = New System.Drawing.Size(75, 35)
        Me.picCancelNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelNormal.TabIndex = 17
        Me.picCancelNormal.TabStop = False
        '
        'picOKNormal
        '
        Me.picOKNormal.Image = CType(resources.GetObject("picOKNormal.Image"), System.Drawing.Image)
        Me.picOKNormal.Location = New System.Drawing.Point(336, 88)
        Me.picOKNormal.Name = "picOKNormal"
        Me.picOKNormal.Size = New System.Drawing.Size(75, 35)
        Me.picOKNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKNormal.TabIndex = 16
        Me.picOKNormal.TabStop = False
        '
        'picCancelDown
        '
        Me.picCancelDown.Image = CType(resources.GetObject("picCancelDown.Image"), System.Drawing.Image)
        Me.picCancelDown.Location = New System.Drawing.Point(464, 136)
        Me.picCancelDown.Name = "picCancelDown"
        Me.picCancelDown.Size = New System.Drawing.Size(75, 35)
        Me.picCancelDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelDown.TabIndex = 19
        Me.picCancelDown.TabStop = False
        '
        'picOKDown
        '
        Me.picOKDown.Image = CType(resources.GetObject("picOKDown.Image"), System.Drawing.Image)
        Me.picOKDown.Location = New System.Drawing.Point(336, 136)
        Me.picOKDown.Name = "picOKDown"
        Me.picOKDown.Size = New System.Drawing.Size(75, 35)
        Me.picOKDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKDown.TabIndex = 18
        Me.picOKDown.TabStop = False
        '
        'picCancelOver
        '
        Me.picCancelOver.Image = CType(resources.GetObject("picCancelOver.Image"), System.Drawing.Image)
        Me.picCancelOver.Location = New System.Drawing.Point(464, 176)
        Me.picCancelOver.Name = "picCancelOver"
        Me.picCancelOver.Size = New System.Drawing.Size(75, 35)
        Me.picCancelOver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelOver.TabIndex = 21
        Me.picCancelOver.TabStop = False
        '
        'picOKOver
        '
        Me.picOKOver.Image = CType(resources.GetObject("picOKOver.Image"), System.Drawing.Image)
        Me.picOKOver.Location = New System.Drawing.Point(336, 176)
        Me.picOKOver.Name = "picOKOver"
        Me.picOKOver.Size = New System.Drawing.Size(75, 35)
        Me.picOKOver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKOver.TabIndex = 20
        Me.picOKOver.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1160, 2)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 62)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1160, 2)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(19, 65)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 24
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(499, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 65)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 25
        Me.PictureBox5.TabStop = False
        '
        'ctlGame
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.picCancelOver)
        Me.Controls.Add(Me.picOKOver)
        Me.Controls.Add(Me.picCancelDown)
        Me.Controls.Add(Me.picOKDown)
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picOKNormal)
        Me.Controls.Add(Me.picOK)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSentOn)
        Me.Name = "ctlGame"
        Me.Size = New System.Drawing.Size(521, 65)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents From As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSentOn As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents picOK As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picOKNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelDown As System.Windows.Forms.PictureBox
    Friend WithEvents picOKDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelOver As System.Windows.Forms.PictureBox
    Friend WithEvents picOKOver As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
End Class
