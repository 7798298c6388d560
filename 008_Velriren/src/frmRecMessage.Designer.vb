<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecMessage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lvFiles As RoundTextBox.RoundListView
    Friend WithEvents txtBody As RoundTextBox.RoundTextBoxEx
    Friend WithEvents txtSubject As RoundTextBox.RoundTextBox
    Friend WithEvents txtFrom As RoundTextBox.RoundTextBox
    Friend WithEvents lblSentOn As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picFwdNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picFwd As System.Windows.Forms.PictureBox
    Friend WithEvents picFwdHover As System.Windows.Forms.PictureBox
    Friend WithEvents picFwdDown As System.Windows.Forms.PictureBox
    Friend WithEvents picReplyHover As System.Windows.Forms.PictureBox
    Friend WithEvents picReplyDown As System.Windows.Forms.PictureBox
    Friend WithEvents picReplyNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picReply As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeleteOver As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeleteDown As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeleteNormal As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelete As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmSaveSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents AdsPanel As System.Windows.Forms.WebBrowser
    Friend WithEvents pnlBlackDown As System.Windows.Forms.Panel
    Friend WithEvents tmrRefreshBanner As System.Windows.Forms.Timer
    Public WithEvents cmSave As System.Windows.Forms.ContextMenu
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecMessage))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lvFiles = New RoundTextBox.RoundListView()
        Me.txtBody = New RoundTextBox.RoundTextBoxEx()
        Me.txtSubject = New RoundTextBox.RoundTextBox()
        Me.txtFrom = New RoundTextBox.RoundTextBox()
        Me.lblSentOn = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picFwdHover = New System.Windows.Forms.PictureBox()
        Me.picFwdDown = New System.Windows.Forms.PictureBox()
        Me.picFwdNormal = New System.Windows.Forms.PictureBox()
        Me.picFwd = New System.Windows.Forms.PictureBox()
        Me.picReplyHover = New System.Windows.Forms.PictureBox()
        Me.picReplyDown = New System.Windows.Forms.PictureBox()
        Me.picReplyNormal = New System.Windows.Forms.PictureBox()
        Me.picReply = New System.Windows.Forms.PictureBox()
        Me.btnDeleteOver = New System.Windows.Forms.PictureBox()
        Me.btnDeleteDown = New System.Windows.Forms.PictureBox()
        Me.btnDeleteNormal = New System.Windows.Forms.PictureBox()
        Me.btnDelete = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.cmSave = New System.Windows.Forms.ContextMenu()
        Me.cmSaveSaveAs = New System.Windows.Forms.MenuItem()
        Me.AdsPanel = New System.Windows.Forms.WebBrowser()
        Me.pnlBlackDown = New System.Windows.Forms.Panel()
        Me.tmrRefreshBanner = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFwdHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFwdDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFwdNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFwd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReplyHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReplyDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReplyNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReply, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        '
        'btnclose
        '
        Me.btnclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnclose.Location = New System.Drawing.Point(808, -24)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(75, 23)
        Me.btnclose.TabIndex = 26
        Me.btnclose.Text = "close"
        Me.btnclose.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(9, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(93, 568)
        Me.Panel2.TabIndex = 27
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(94, 128)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 27
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 259)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(94, 86)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'lvFiles
        '
        Me.lvFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lvFiles.Location = New System.Drawing.Point(184, 305)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(596, 70)
        Me.lvFiles.TabIndex = 52
        '
        'txtBody
        '
        Me.txtBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtBody.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtBody.Location = New System.Drawing.Point(169, 77)
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(611, 220)
        Me.txtBody.TabIndex = 51
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtSubject.Location = New System.Drawing.Point(169, 43)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(611, 24)
        Me.txtSubject.TabIndex = 50
        '
        'txtFrom
        '
        Me.txtFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtFrom.Location = New System.Drawing.Point(169, 10)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(611, 24)
        Me.txtFrom.TabIndex = 49
        '
        'lblSentOn
        '
        Me.lblSentOn.Location = New System.Drawing.Point(100, 0)
        Me.lblSentOn.Name = "lblSentOn"
        Me.lblSentOn.Size = New System.Drawing.Size(100, 23)
        Me.lblSentOn.TabIndex = 53
        Me.lblSentOn.Text = "sent on"
        Me.lblSentOn.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(97, 329)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Attachments"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(97, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Message"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(97, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Subject"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(97, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 16)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "From"
        '
        'picFwdHover
        '
        Me.picFwdHover.Image = CType(resources.GetObject("picFwdHover.Image"), System.Drawing.Image)
        Me.picFwdHover.Location = New System.Drawing.Point(169, 510)
        Me.picFwdHover.Name = "picFwdHover"
        Me.picFwdHover.Size = New System.Drawing.Size(75, 35)
        Me.picFwdHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFwdHover.TabIndex = 62
        Me.picFwdHover.TabStop = False
        Me.picFwdHover.Visible = False
        '
        'picFwdDown
        '
        Me.picFwdDown.Image = CType(resources.GetObject("picFwdDown.Image"), System.Drawing.Image)
        Me.picFwdDown.Location = New System.Drawing.Point(209, 510)
        Me.picFwdDown.Name = "picFwdDown"
        Me.picFwdDown.Size = New System.Drawing.Size(75, 33)
        Me.picFwdDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFwdDown.TabIndex = 61
        Me.picFwdDown.TabStop = False
        Me.picFwdDown.Visible = False
        '
        'picFwdNormal
        '
        Me.picFwdNormal.Image = CType(resources.GetObject("picFwdNormal.Image"), System.Drawing.Image)
        Me.picFwdNormal.Location = New System.Drawing.Point(257, 510)
        Me.picFwdNormal.Name = "picFwdNormal"
        Me.picFwdNormal.Size = New System.Drawing.Size(75, 35)
        Me.picFwdNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFwdNormal.TabIndex = 60
        Me.picFwdNormal.TabStop = False
        Me.picFwdNormal.Visible = False
        '
        'picFwd
        '
        Me.picFwd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picFwd.Image = CType(resources.GetObject("picFwd.Image"), System.Drawing.Image)
        Me.picFwd.Location = New System.Drawing.Point(625, 390)
        Me.picFwd.Name = "picFwd"
        Me.picFwd.Size = New System.Drawing.Size(75, 35)
        Me.picFwd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFwd.TabIndex = 59
        Me.picFwd.TabStop = False
        '
        'picReplyHover
        '
        Me.picReplyHover.Image = CType(resources.GetObject("picReplyHover.Image"), System.Drawing.Image)
        Me.picReplyHover.Location = New System.Drawing.Point(337, 510)
        Me.picReplyHover.Name = "picReplyHover"
        Me.picReplyHover.Size = New System.Drawing.Size(75, 35)
        Me.picReplyHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picReplyHover.TabIndex = 66
        Me.picReplyHover.TabStop = False
        Me.picReplyHover.Visible = False
        '
        'picReplyDown
        '
        Me.picReplyDown.Image = CType(resources.GetObject("picReplyDown.Image"), System.Drawing.Image)
        Me.picReplyDown.Location = New System.Drawing.Point(369, 510)
        Me.picReplyDown.Name = "picReplyDown"
        Me.picReplyDown.Size = New System.Drawing.Size(75, 33)
        Me.picReplyDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picReplyDown.TabIndex = 65
        Me.picReplyDown.TabStop = False
        Me.picReplyDown.Visible = False
        '
        'picReplyNormal
        '
        Me.picReplyNormal.Image = CType(resources.GetObject("picReplyNormal.Image"), System.Drawing.Image)
        Me.picReplyNormal.Location = New System.Drawing.Point(433, 510)
        Me.picReplyNormal.Name = "picReplyNormal"
        Me.picReplyNormal.Size = New System.Drawing.Size(75, 35)
        Me.picReplyNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picReplyNormal.TabIndex = 64
        Me.picReplyNormal.TabStop = False
        Me.picReplyNormal.Visible = False
        '
        'picReply
        '
        Me.picReply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picReply.Image = CType(resources.GetObject("picReply.Image"), System.Drawing.Image)
        Me.picReply.Location = New System.Drawing.Point(537, 390)
        Me.picReply.Name = "picReply"
        Me.picReply.Size = New System.Drawing.Size(75, 35)
        Me.picReply.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picReply.TabIndex = 63
        Me.picReply.TabStop = False
        '
        'btnDeleteOver
        '
        Me.btnDeleteOver.Image = CType(resources.GetObject("btnDeleteOver.Image"), System.Drawing.Image)
        Me.btnDeleteOver.Location = New System.Drawing.Point(104, 295)
        Me.btnDeleteOver.Name = "btnDeleteOver"
        Me.btnDeleteOver.Size = New System.Drawing.Size(75, 35)
        Me.btnDeleteOver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDeleteOver.TabIndex = 70
        Me.btnDeleteOver.TabStop = False
        Me.btnDeleteOver.Visible = False
        '
        'btnDeleteDown
        '
        Me.btnDeleteDown.Image = CType(resources.GetObject("btnDeleteDown.Image"), System.Drawing.Image)
        Me.btnDeleteDown.Location = New System.Drawing.Point(104, 326)
        Me.btnDeleteDown.Name = "btnDeleteDown"
        Me.btnDeleteDown.Size = New System.Drawing.Size(75, 35)
        Me.btnDeleteDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDeleteDown.TabIndex = 69
        Me.btnDeleteDown.TabStop = False
        Me.btnDeleteDown.Visible = False
        '
        'btnDeleteNormal
        '
        Me.btnDeleteNormal.Image = CType(resources.GetObject("btnDeleteNormal.Image"), System.Drawing.Image)
        Me.btnDeleteNormal.Location = New System.Drawing.Point(114, 354)
        Me.btnDeleteNormal.Name = "btnDeleteNormal"
        Me.btnDeleteNormal.Size = New System.Drawing.Size(75, 35)
        Me.btnDeleteNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDeleteNormal.TabIndex = 68
        Me.btnDeleteNormal.TabStop = False
        Me.btnDeleteNormal.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(705, 390)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 35)
        Me.btnDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDelete.TabIndex = 67
        Me.btnDelete.TabStop = False
        '
        'cmSave
        '
        Me.cmSave.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmSaveSaveAs})
        '
        'cmSaveSaveAs
        '
        Me.cmSaveSaveAs.Index = 0
        Me.cmSaveSaveAs.Text = "Save &as"
        '
        'AdsPanel
        '
        Me.AdsPanel.AllowWebBrowserDrop = False
        Me.AdsPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AdsPanel.CausesValidation = False
        Me.AdsPanel.IsWebBrowserContextMenuEnabled = False
        Me.AdsPanel.Location = New System.Drawing.Point(1, 449)
        Me.AdsPanel.MinimumSize = New System.Drawing.Size(20, 20)
        Me.AdsPanel.Name = "AdsPanel"
        Me.AdsPanel.ScriptErrorsSuppressed = True
        Me.AdsPanel.ScrollBarsEnabled = False
        Me.AdsPanel.Size = New System.Drawing.Size(842, 105)
        Me.AdsPanel.TabIndex = 71
        Me.AdsPanel.WebBrowserShortcutsEnabled = False
        '
        'pnlBlackDown
        '
        Me.pnlBlackDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBlackDown.BackColor = System.Drawing.Color.Black
        Me.pnlBlackDown.ForeColor = System.Drawing.Color.Black
        Me.pnlBlackDown.Location = New System.Drawing.Point(-1, 444)
        Me.pnlBlackDown.Name = "pnlBlackDown"
        Me.pnlBlackDown.Size = New System.Drawing.Size(842, 163)
        Me.pnlBlackDown.TabIndex = 72
        '
        'tmrRefreshBanner
        '
        Me.tmrRefreshBanner.Enabled = True
        Me.tmrRefreshBanner.Interval = 120000
        '
        'frmRecMessage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CancelButton = Me.btnclose
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.AdsPanel)
        Me.Controls.Add(Me.pnlBlackDown)
        Me.Controls.Add(Me.btnDeleteOver)
        Me.Controls.Add(Me.btnDeleteDown)
        Me.Controls.Add(Me.btnDeleteNormal)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.picReplyHover)
        Me.Controls.Add(Me.picReplyDown)
        Me.Controls.Add(Me.picReplyNormal)
        Me.Controls.Add(Me.picReply)
        Me.Controls.Add(Me.picFwdHover)
        Me.Controls.Add(Me.picFwdDown)
        Me.Controls.Add(Me.picFwdNormal)
        Me.Controls.Add(Me.picFwd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lvFiles)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.lblSentOn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmRecMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Message"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFwdHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFwdDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFwdNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFwd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReplyHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReplyDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReplyNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReply, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
