<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSvMS
    Inherits CTLBO.BOCTL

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
    Friend WithEvents tmrOpen As System.Windows.Forms.Timer
    Friend WithEvents tmrClose As System.Windows.Forms.Timer
    Friend WithEvents From As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeleteOver As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeleteDown As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeleteNormal As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnDelete As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSentOn As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblSender As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSvMS))
        Me.tmrOpen = New System.Windows.Forms.Timer(Me.components)
        Me.tmrClose = New System.Windows.Forms.Timer(Me.components)
        Me.From = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnDeleteOver = New System.Windows.Forms.PictureBox
        Me.btnDeleteDown = New System.Windows.Forms.PictureBox
        Me.btnDeleteNormal = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnDelete = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblSentOn = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblSender = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(33, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 50
        Me.PictureBox1.TabStop = False
        '
        'btnDeleteOver
        '
        Me.btnDeleteOver.Image = CType(resources.GetObject("btnDeleteOver.Image"), System.Drawing.Image)
        Me.btnDeleteOver.Location = New System.Drawing.Point(600, 136)
        Me.btnDeleteOver.Name = "btnDeleteOver"
        Me.btnDeleteOver.Size = New System.Drawing.Size(75, 35)
        Me.btnDeleteOver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDeleteOver.TabIndex = 49
        Me.btnDeleteOver.TabStop = False
        '
        'btnDeleteDown
        '
        Me.btnDeleteDown.Image = CType(resources.GetObject("btnDeleteDown.Image"), System.Drawing.Image)
        Me.btnDeleteDown.Location = New System.Drawing.Point(600, 104)
        Me.btnDeleteDown.Name = "btnDeleteDown"
        Me.btnDeleteDown.Size = New System.Drawing.Size(75, 35)
        Me.btnDeleteDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDeleteDown.TabIndex = 48
        Me.btnDeleteDown.TabStop = False
        '
        'btnDeleteNormal
        '
        Me.btnDeleteNormal.Image = CType(resources.GetObject("btnDeleteNormal.Image"), System.Drawing.Image)
        Me.btnDeleteNormal.Location = New System.Drawing.Point(600, 72)
        Me.btnDeleteNormal.Name = "btnDeleteNormal"
        Me.btnDeleteNormal.Size = New System.Drawing.Size(75, 35)
        Me.btnDeleteNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDeleteNormal.TabIndex = 47
        Me.btnDeleteNormal.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(431, 16)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 35)
        Me.btnDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDelete.TabIndex = 46
        Me.btnDelete.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(19, 65)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 43
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(496, -1)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 65)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 44
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(-100, 62)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1160, 2)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 45
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(-100, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1160, 2)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 42
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(71, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 16)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Sent on :"
        '
        'lblSentOn
        '
        Me.lblSentOn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSentOn.AutoSize = True
        Me.lblSentOn.BackColor = System.Drawing.Color.Transparent
        Me.lblSentOn.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblSentOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSentOn.Location = New System.Drawing.Point(144, 22)
        Me.lblSentOn.Name = "lblSentOn"
        Me.lblSentOn.Size = New System.Drawing.Size(35, 16)
        Me.lblSentOn.TabIndex = 40
        Me.lblSentOn.Text = "sent"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(72, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Sender:"
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'lblSender
        '
        Me.lblSender.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSender.BackColor = System.Drawing.Color.Transparent
        Me.lblSender.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblSender.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSender.Location = New System.Drawing.Point(144, 6)
        Me.lblSender.Name = "lblSender"
        Me.lblSender.Size = New System.Drawing.Size(192, 16)
        Me.lblSender.TabIndex = 38
        Me.lblSender.Text = "Sender"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(72, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 21)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Subject :"
        '
        'lblSubject
        '
        Me.lblSubject.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSubject.BackColor = System.Drawing.Color.Transparent
        Me.lblSubject.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSubject.Location = New System.Drawing.Point(152, 44)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(384, 21)
        Me.lblSubject.TabIndex = 35
        Me.lblSubject.Text = "Subject "
        '
        'ctlSvMS
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.btnDeleteNormal)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSentOn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblSender)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.btnDeleteOver)
        Me.Controls.Add(Me.btnDeleteDown)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "ctlSvMS"
        Me.Size = New System.Drawing.Size(521, 62)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
