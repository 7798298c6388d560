<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewMessage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents cmRemoveAttachment As System.Windows.Forms.MenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picContactsDown As System.Windows.Forms.PictureBox
    Friend WithEvents picContactsNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picContacts As System.Windows.Forms.PictureBox
    Friend WithEvents txtTo As RoundTextBox.RoundTextBox
    Friend WithEvents txtSubject As RoundTextBox.RoundTextBox
    Friend WithEvents txtBody As RoundTextBox.RoundTextBoxEx
    Friend WithEvents lvFiles As RoundTextBox.RoundListView
    Friend WithEvents picAttach As System.Windows.Forms.PictureBox
    Friend WithEvents picAttachDown As System.Windows.Forms.PictureBox
    Friend WithEvents picAttachNormal As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picSendHover As System.Windows.Forms.PictureBox
    Friend WithEvents picSendDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSendNormal As System.Windows.Forms.PictureBox
    Friend WithEvents cmsAttachments As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picSend As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewMessage))
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.cmRemoveAttachment = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnAccept = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picContactsDown = New System.Windows.Forms.PictureBox
        Me.picContactsNormal = New System.Windows.Forms.PictureBox
        Me.picContacts = New System.Windows.Forms.PictureBox
        Me.txtTo = New RoundTextBox.RoundTextBox
        Me.txtSubject = New RoundTextBox.RoundTextBox
        Me.txtBody = New RoundTextBox.RoundTextBoxEx
        Me.lvFiles = New RoundTextBox.RoundListView
        Me.picAttach = New System.Windows.Forms.PictureBox
        Me.picAttachDown = New System.Windows.Forms.PictureBox
        Me.picAttachNormal = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.picSendHover = New System.Windows.Forms.PictureBox
        Me.picSendDown = New System.Windows.Forms.PictureBox
        Me.picSendNormal = New System.Windows.Forms.PictureBox
        Me.picSend = New System.Windows.Forms.PictureBox
        Me.cmsAttachments = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miRemove = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAttach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAttachDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAttachNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAttachments.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmRemoveAttachment})
        '
        'cmRemoveAttachment
        '
        Me.cmRemoveAttachment.Index = 0
        Me.cmRemoveAttachment.Text = "&Remove"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(144, -24)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 24)
        Me.btnClose.TabIndex = 17
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Button1"
        Me.btnClose.Visible = False
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(240, -24)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(75, 24)
        Me.btnAccept.TabIndex = 18
        Me.btnAccept.TabStop = False
        Me.btnAccept.Text = "Accept"
        Me.btnAccept.Visible = False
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
        Me.Panel2.Size = New System.Drawing.Size(108, 642)
        Me.Panel2.TabIndex = 26
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 496)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(108, 160)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 27
        Me.PictureBox2.TabStop = False
        '
        'picContactsDown
        '
        Me.picContactsDown.Image = CType(resources.GetObject("picContactsDown.Image"), System.Drawing.Image)
        Me.picContactsDown.Location = New System.Drawing.Point(808, 16)
        Me.picContactsDown.Name = "picContactsDown"
        Me.picContactsDown.Size = New System.Drawing.Size(40, 40)
        Me.picContactsDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContactsDown.TabIndex = 44
        Me.picContactsDown.TabStop = False
        Me.picContactsDown.Visible = False
        '
        'picContactsNormal
        '
        Me.picContactsNormal.Image = CType(resources.GetObject("picContactsNormal.Image"), System.Drawing.Image)
        Me.picContactsNormal.Location = New System.Drawing.Point(792, 16)
        Me.picContactsNormal.Name = "picContactsNormal"
        Me.picContactsNormal.Size = New System.Drawing.Size(40, 40)
        Me.picContactsNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContactsNormal.TabIndex = 43
        Me.picContactsNormal.TabStop = False
        Me.picContactsNormal.Visible = False
        '
        'picContacts
        '
        Me.picContacts.Image = CType(resources.GetObject("picContacts.Image"), System.Drawing.Image)
        Me.picContacts.Location = New System.Drawing.Point(135, 4)
        Me.picContacts.Name = "picContacts"
        Me.picContacts.Size = New System.Drawing.Size(40, 40)
        Me.picContacts.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContacts.TabIndex = 42
        Me.picContacts.TabStop = False
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtTo.Location = New System.Drawing.Point(199, 12)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(611, 24)
        Me.txtTo.TabIndex = 45
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtSubject.Location = New System.Drawing.Point(199, 58)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(611, 24)
        Me.txtSubject.TabIndex = 46
        '
        'txtBody
        '
        Me.txtBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtBody.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtBody.Location = New System.Drawing.Point(199, 105)
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(611, 333)
        Me.txtBody.TabIndex = 47
        '
        'lvFiles
        '
        Me.lvFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lvFiles.Location = New System.Drawing.Point(202, 451)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(562, 72)
        Me.lvFiles.TabIndex = 48
        '
        'picAttach
        '
        Me.picAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picAttach.Image = CType(resources.GetObject("picAttach.Image"), System.Drawing.Image)
        Me.picAttach.Location = New System.Drawing.Point(770, 466)
        Me.picAttach.Name = "picAttach"
        Me.picAttach.Size = New System.Drawing.Size(40, 40)
        Me.picAttach.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAttach.TabIndex = 49
        Me.picAttach.TabStop = False
        '
        'picAttachDown
        '
        Me.picAttachDown.Image = CType(resources.GetObject("picAttachDown.Image"), System.Drawing.Image)
        Me.picAttachDown.Location = New System.Drawing.Point(816, 440)
        Me.picAttachDown.Name = "picAttachDown"
        Me.picAttachDown.Size = New System.Drawing.Size(40, 40)
        Me.picAttachDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAttachDown.TabIndex = 51
        Me.picAttachDown.TabStop = False
        Me.picAttachDown.Visible = False
        '
        'picAttachNormal
        '
        Me.picAttachNormal.Image = CType(resources.GetObject("picAttachNormal.Image"), System.Drawing.Image)
        Me.picAttachNormal.Location = New System.Drawing.Point(768, 440)
        Me.picAttachNormal.Name = "picAttachNormal"
        Me.picAttachNormal.Size = New System.Drawing.Size(40, 40)
        Me.picAttachNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAttachNormal.TabIndex = 50
        Me.picAttachNormal.TabStop = False
        Me.picAttachNormal.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(123, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Subject"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(114, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Message"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(114, 466)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Attachments"
        '
        'picSendHover
        '
        Me.picSendHover.Image = CType(resources.GetObject("picSendHover.Image"), System.Drawing.Image)
        Me.picSendHover.Location = New System.Drawing.Point(341, 565)
        Me.picSendHover.Name = "picSendHover"
        Me.picSendHover.Size = New System.Drawing.Size(75, 35)
        Me.picSendHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendHover.TabIndex = 58
        Me.picSendHover.TabStop = False
        Me.picSendHover.Visible = False
        '
        'picSendDown
        '
        Me.picSendDown.Image = CType(resources.GetObject("picSendDown.Image"), System.Drawing.Image)
        Me.picSendDown.Location = New System.Drawing.Point(422, 565)
        Me.picSendDown.Name = "picSendDown"
        Me.picSendDown.Size = New System.Drawing.Size(75, 35)
        Me.picSendDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendDown.TabIndex = 57
        Me.picSendDown.TabStop = False
        Me.picSendDown.Visible = False
        '
        'picSendNormal
        '
        Me.picSendNormal.Image = CType(resources.GetObject("picSendNormal.Image"), System.Drawing.Image)
        Me.picSendNormal.Location = New System.Drawing.Point(490, 565)
        Me.picSendNormal.Name = "picSendNormal"
        Me.picSendNormal.Size = New System.Drawing.Size(75, 35)
        Me.picSendNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendNormal.TabIndex = 56
        Me.picSendNormal.TabStop = False
        Me.picSendNormal.Visible = False
        '
        'picSend
        '
        Me.picSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSend.Image = CType(resources.GetObject("picSend.Image"), System.Drawing.Image)
        Me.picSend.Location = New System.Drawing.Point(735, 534)
        Me.picSend.Name = "picSend"
        Me.picSend.Size = New System.Drawing.Size(75, 35)
        Me.picSend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSend.TabIndex = 55
        Me.picSend.TabStop = False
        '
        'cmsAttachments
        '
        Me.cmsAttachments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miRemove})
        Me.cmsAttachments.Name = "cmsAttachments"
        Me.cmsAttachments.Size = New System.Drawing.Size(114, 26)
        '
        'miRemove
        '
        Me.miRemove.Name = "miRemove"
        Me.miRemove.Size = New System.Drawing.Size(113, 22)
        Me.miRemove.Text = "Remove"
        '
        'frmNewMessage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(822, 581)
        Me.Controls.Add(Me.picAttachDown)
        Me.Controls.Add(Me.picSendHover)
        Me.Controls.Add(Me.picSendDown)
        Me.Controls.Add(Me.picSendNormal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picAttachNormal)
        Me.Controls.Add(Me.picContactsDown)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.picSend)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.picContactsNormal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picContacts)
        Me.Controls.Add(Me.picAttach)
        Me.Controls.Add(Me.lvFiles)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(666, 413)
        Me.Name = "frmNewMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compose new message"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAttach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAttachDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAttachNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAttachments.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
