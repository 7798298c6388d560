Partial Class frmMainChat
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmNew As System.Windows.Forms.ContextMenu
    Friend WithEvents cmNewSvMS As System.Windows.Forms.MenuItem
    Friend WithEvents cmNewEmail As System.Windows.Forms.MenuItem
    Friend WithEvents cmNewIM As System.Windows.Forms.MenuItem
    Friend WithEvents cmNewVoIP As System.Windows.Forms.MenuItem
    Protected Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsOptions As System.Windows.Forms.MenuItem
    Friend WithEvents ILMain As System.Windows.Forms.ImageList
    Friend WithEvents imglist_action As System.Windows.Forms.ImageList
    Friend WithEvents mnuToolsAlwaysOnTop As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsShowWhenMessageArrive As System.Windows.Forms.MenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewRTL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsPlaySound As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picSend As System.Windows.Forms.PictureBox
    Friend WithEvents picClearBoard As System.Windows.Forms.PictureBox
    Friend WithEvents picSendNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picSendDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSendHover As System.Windows.Forms.PictureBox
    Friend WithEvents picClearBoardNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picClearBoardHover As System.Windows.Forms.PictureBox
    Friend WithEvents picClearBoardDown As System.Windows.Forms.PictureBox
    Friend WithEvents picContacts As System.Windows.Forms.PictureBox
    Friend WithEvents picContactsNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picContactsDown As System.Windows.Forms.PictureBox
    Friend WithEvents txtTo As RoundTextBox.RoundTextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents txtMSGLog As RoundTextBox.RoundTextBoxEx
    Friend WithEvents tmrRestoreVisualConfiguration As System.Windows.Forms.Timer
    Friend WithEvents AdsPanel As System.Windows.Forms.WebBrowser
    Friend WithEvents tmrUsers As System.Windows.Forms.Timer
    Friend WithEvents lstUsers As RoundTextBox.OwnerDrawnCheckedListBox
    Friend WithEvents tmrRefreshBanner As System.Windows.Forms.Timer
    Friend WithEvents pnlBlackDown As System.Windows.Forms.Panel
    Friend WithEvents mnuChangeColor As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ChangeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents tmrClearStatus As System.Windows.Forms.Timer
    Friend WithEvents txtNewMSG As RoundTextBox.RoundTextBoxEx

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainChat))
        Me.cmNew = New System.Windows.Forms.ContextMenu
        Me.cmNewSvMS = New System.Windows.Forms.MenuItem
        Me.cmNewEmail = New System.Windows.Forms.MenuItem
        Me.cmNewIM = New System.Windows.Forms.MenuItem
        Me.cmNewVoIP = New System.Windows.Forms.MenuItem
        Me.ILMain = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuToolsOptions = New System.Windows.Forms.MenuItem
        Me.mnuToolsAlwaysOnTop = New System.Windows.Forms.MenuItem
        Me.mnuToolsShowWhenMessageArrive = New System.Windows.Forms.MenuItem
        Me.mnuToolsPlaySound = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuViewRTL = New System.Windows.Forms.MenuItem
        Me.imglist_action = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picSend = New System.Windows.Forms.PictureBox
        Me.picClearBoard = New System.Windows.Forms.PictureBox
        Me.picContacts = New System.Windows.Forms.PictureBox
        Me.txtNewMSG = New RoundTextBox.RoundTextBoxEx
        Me.txtMSGLog = New RoundTextBox.RoundTextBoxEx
        Me.txtTo = New RoundTextBox.RoundTextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lstUsers = New RoundTextBox.OwnerDrawnCheckedListBox
        Me.mnuChangeColor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ChangeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnSend = New System.Windows.Forms.Button
        Me.picSendNormal = New System.Windows.Forms.PictureBox
        Me.picSendDown = New System.Windows.Forms.PictureBox
        Me.picSendHover = New System.Windows.Forms.PictureBox
        Me.picClearBoardNormal = New System.Windows.Forms.PictureBox
        Me.picClearBoardHover = New System.Windows.Forms.PictureBox
        Me.picClearBoardDown = New System.Windows.Forms.PictureBox
        Me.picContactsNormal = New System.Windows.Forms.PictureBox
        Me.picContactsDown = New System.Windows.Forms.PictureBox
        Me.AdsPanel = New System.Windows.Forms.WebBrowser
        Me.tmrRestoreVisualConfiguration = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUsers = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRefreshBanner = New System.Windows.Forms.Timer(Me.components)
        Me.pnlBlackDown = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.tmrClearStatus = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClearBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuChangeColor.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClearBoardNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClearBoardHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClearBoardDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmNew
        '
        Me.cmNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmNewSvMS, Me.cmNewEmail, Me.cmNewIM, Me.cmNewVoIP})
        '
        'cmNewSvMS
        '
        Me.cmNewSvMS.Index = 0
        Me.cmNewSvMS.Text = "&SvMS"
        '
        'cmNewEmail
        '
        Me.cmNewEmail.Index = 1
        Me.cmNewEmail.Text = "E-Mail"
        '
        'cmNewIM
        '
        Me.cmNewIM.Index = 2
        Me.cmNewIM.Text = "Instant message"
        '
        'cmNewVoIP
        '
        Me.cmNewVoIP.Index = 3
        Me.cmNewVoIP.Text = "Voice conversation"
        '
        'ILMain
        '
        Me.ILMain.ImageStream = CType(resources.GetObject("ILMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILMain.TransparentColor = System.Drawing.Color.White
        Me.ILMain.Images.SetKeyName(0, "")
        Me.ILMain.Images.SetKeyName(1, "")
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuTools, Me.mnuView})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuFileExit})
        Me.mnuFile.Text = "&File"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 1
        Me.mnuFileExit.Text = "&Close"
        '
        'mnuTools
        '
        Me.mnuTools.Index = 1
        Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolsOptions, Me.mnuToolsAlwaysOnTop, Me.mnuToolsShowWhenMessageArrive, Me.mnuToolsPlaySound})
        Me.mnuTools.Text = "Tools"
        '
        'mnuToolsOptions
        '
        Me.mnuToolsOptions.Index = 0
        Me.mnuToolsOptions.Text = "&Options"
        '
        'mnuToolsAlwaysOnTop
        '
        Me.mnuToolsAlwaysOnTop.Index = 1
        Me.mnuToolsAlwaysOnTop.Text = "Always on top"
        '
        'mnuToolsShowWhenMessageArrive
        '
        Me.mnuToolsShowWhenMessageArrive.Checked = True
        Me.mnuToolsShowWhenMessageArrive.Index = 2
        Me.mnuToolsShowWhenMessageArrive.Text = "Show when msg arrive"
        '
        'mnuToolsPlaySound
        '
        Me.mnuToolsPlaySound.Index = 3
        Me.mnuToolsPlaySound.Text = "&Play sound"
        '
        'mnuView
        '
        Me.mnuView.Index = 2
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewRTL})
        Me.mnuView.Text = "View"
        '
        'mnuViewRTL
        '
        Me.mnuViewRTL.Index = 0
        Me.mnuViewRTL.RadioCheck = True
        Me.mnuViewRTL.Text = "&Right to left"
        '
        'imglist_action
        '
        Me.imglist_action.ImageStream = CType(resources.GetObject("imglist_action.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist_action.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist_action.Images.SetKeyName(0, "")
        Me.imglist_action.Images.SetKeyName(1, "")
        Me.imglist_action.Images.SetKeyName(2, "")
        Me.imglist_action.Images.SetKeyName(3, "")
        Me.imglist_action.Images.SetKeyName(4, "")
        Me.imglist_action.Images.SetKeyName(5, "")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(183, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Write here"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(207, 211)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Board"
        '
        'picSend
        '
        Me.picSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSend.Image = CType(resources.GetObject("picSend.Image"), System.Drawing.Image)
        Me.picSend.Location = New System.Drawing.Point(697, 120)
        Me.picSend.Name = "picSend"
        Me.picSend.Size = New System.Drawing.Size(75, 35)
        Me.picSend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSend.TabIndex = 29
        Me.picSend.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSend, "Click to send the message")
        '
        'picClearBoard
        '
        Me.picClearBoard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClearBoard.Image = CType(resources.GetObject("picClearBoard.Image"), System.Drawing.Image)
        Me.picClearBoard.Location = New System.Drawing.Point(669, 305)
        Me.picClearBoard.Name = "picClearBoard"
        Me.picClearBoard.Size = New System.Drawing.Size(103, 35)
        Me.picClearBoard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClearBoard.TabIndex = 30
        Me.picClearBoard.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picClearBoard, "Clears the chat history")
        '
        'picContacts
        '
        Me.picContacts.Image = CType(resources.GetObject("picContacts.Image"), System.Drawing.Image)
        Me.picContacts.Location = New System.Drawing.Point(203, 5)
        Me.picContacts.Name = "picContacts"
        Me.picContacts.Size = New System.Drawing.Size(40, 40)
        Me.picContacts.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContacts.TabIndex = 39
        Me.picContacts.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picContacts, "Click to add and search new contacts")
        '
        'txtNewMSG
        '
        Me.txtNewMSG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewMSG.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtNewMSG.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtNewMSG.Location = New System.Drawing.Point(255, 53)
        Me.txtNewMSG.Name = "txtNewMSG"
        Me.txtNewMSG.Size = New System.Drawing.Size(517, 59)
        Me.txtNewMSG.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.txtNewMSG, "Write your message here")
        '
        'txtMSGLog
        '
        Me.txtMSGLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMSGLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtMSGLog.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtMSGLog.Location = New System.Drawing.Point(255, 163)
        Me.txtMSGLog.Name = "txtMSGLog"
        Me.txtMSGLog.Size = New System.Drawing.Size(517, 136)
        Me.txtMSGLog.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.txtMSGLog, "View chat history")
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtTo.Location = New System.Drawing.Point(255, 12)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(517, 24)
        Me.txtTo.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.txtTo, "Add contacts here")
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.lstUsers)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(171, 472)
        Me.Panel2.TabIndex = 25
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(112, 247)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(104, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'lstUsers
        '
        Me.lstUsers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstUsers.BackColor = System.Drawing.Color.Black
        Me.lstUsers.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstUsers.CheckOnClick = True
        Me.lstUsers.ContextMenuStrip = Me.mnuChangeColor
        Me.lstUsers.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lstUsers.ForeColor = System.Drawing.Color.White
        Me.lstUsers.FormattingEnabled = True
        Me.lstUsers.Location = New System.Drawing.Point(3, 165)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.Size = New System.Drawing.Size(165, 64)
        Me.lstUsers.Sorted = True
        Me.lstUsers.TabIndex = 49
        '
        'mnuChangeColor
        '
        Me.mnuChangeColor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeColorToolStripMenuItem})
        Me.mnuChangeColor.Name = "mnuChangeColor"
        Me.mnuChangeColor.Size = New System.Drawing.Size(146, 26)
        '
        'ChangeColorToolStripMenuItem
        '
        Me.ChangeColorToolStripMenuItem.Enabled = False
        Me.ChangeColorToolStripMenuItem.Name = "ChangeColorToolStripMenuItem"
        Me.ChangeColorToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ChangeColorToolStripMenuItem.Text = "&Change color"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(36, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(104, 144)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(112, -16)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(56, 16)
        Me.btnSend.TabIndex = 45
        Me.btnSend.Text = "Button1"
        '
        'picSendNormal
        '
        Me.picSendNormal.Image = CType(resources.GetObject("picSendNormal.Image"), System.Drawing.Image)
        Me.picSendNormal.Location = New System.Drawing.Point(406, 131)
        Me.picSendNormal.Name = "picSendNormal"
        Me.picSendNormal.Size = New System.Drawing.Size(75, 35)
        Me.picSendNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendNormal.TabIndex = 31
        Me.picSendNormal.TabStop = False
        Me.picSendNormal.Visible = False
        '
        'picSendDown
        '
        Me.picSendDown.Image = CType(resources.GetObject("picSendDown.Image"), System.Drawing.Image)
        Me.picSendDown.Location = New System.Drawing.Point(390, 131)
        Me.picSendDown.Name = "picSendDown"
        Me.picSendDown.Size = New System.Drawing.Size(75, 35)
        Me.picSendDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendDown.TabIndex = 32
        Me.picSendDown.TabStop = False
        Me.picSendDown.Visible = False
        '
        'picSendHover
        '
        Me.picSendHover.Image = CType(resources.GetObject("picSendHover.Image"), System.Drawing.Image)
        Me.picSendHover.Location = New System.Drawing.Point(350, 131)
        Me.picSendHover.Name = "picSendHover"
        Me.picSendHover.Size = New System.Drawing.Size(75, 35)
        Me.picSendHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendHover.TabIndex = 33
        Me.picSendHover.TabStop = False
        Me.picSendHover.Visible = False
        '
        'picClearBoardNormal
        '
        Me.picClearBoardNormal.Image = CType(resources.GetObject("picClearBoardNormal.Image"), System.Drawing.Image)
        Me.picClearBoardNormal.Location = New System.Drawing.Point(222, 443)
        Me.picClearBoardNormal.Name = "picClearBoardNormal"
        Me.picClearBoardNormal.Size = New System.Drawing.Size(103, 35)
        Me.picClearBoardNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClearBoardNormal.TabIndex = 34
        Me.picClearBoardNormal.TabStop = False
        Me.picClearBoardNormal.Visible = False
        '
        'picClearBoardHover
        '
        Me.picClearBoardHover.Image = CType(resources.GetObject("picClearBoardHover.Image"), System.Drawing.Image)
        Me.picClearBoardHover.Location = New System.Drawing.Point(203, 443)
        Me.picClearBoardHover.Name = "picClearBoardHover"
        Me.picClearBoardHover.Size = New System.Drawing.Size(103, 35)
        Me.picClearBoardHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClearBoardHover.TabIndex = 35
        Me.picClearBoardHover.TabStop = False
        Me.picClearBoardHover.Visible = False
        '
        'picClearBoardDown
        '
        Me.picClearBoardDown.Image = CType(resources.GetObject("picClearBoardDown.Image"), System.Drawing.Image)
        Me.picClearBoardDown.Location = New System.Drawing.Point(186, 435)
        Me.picClearBoardDown.Name = "picClearBoardDown"
        Me.picClearBoardDown.Size = New System.Drawing.Size(103, 35)
        Me.picClearBoardDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClearBoardDown.TabIndex = 36
        Me.picClearBoardDown.TabStop = False
        Me.picClearBoardDown.Visible = False
        '
        'picContactsNormal
        '
        Me.picContactsNormal.Image = CType(resources.GetObject("picContactsNormal.Image"), System.Drawing.Image)
        Me.picContactsNormal.Location = New System.Drawing.Point(160, 151)
        Me.picContactsNormal.Name = "picContactsNormal"
        Me.picContactsNormal.Size = New System.Drawing.Size(40, 40)
        Me.picContactsNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContactsNormal.TabIndex = 40
        Me.picContactsNormal.TabStop = False
        Me.picContactsNormal.Visible = False
        '
        'picContactsDown
        '
        Me.picContactsDown.Image = CType(resources.GetObject("picContactsDown.Image"), System.Drawing.Image)
        Me.picContactsDown.Location = New System.Drawing.Point(176, 151)
        Me.picContactsDown.Name = "picContactsDown"
        Me.picContactsDown.Size = New System.Drawing.Size(40, 40)
        Me.picContactsDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContactsDown.TabIndex = 41
        Me.picContactsDown.TabStop = False
        Me.picContactsDown.Visible = False
        '
        'AdsPanel
        '
        Me.AdsPanel.AllowWebBrowserDrop = False
        Me.AdsPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AdsPanel.CausesValidation = False
        Me.AdsPanel.IsWebBrowserContextMenuEnabled = False
        Me.AdsPanel.Location = New System.Drawing.Point(-26, 346)
        Me.AdsPanel.MinimumSize = New System.Drawing.Size(20, 20)
        Me.AdsPanel.Name = "AdsPanel"
        Me.AdsPanel.ScriptErrorsSuppressed = True
        Me.AdsPanel.ScrollBarsEnabled = False
        Me.AdsPanel.Size = New System.Drawing.Size(842, 105)
        Me.AdsPanel.TabIndex = 48
        Me.AdsPanel.WebBrowserShortcutsEnabled = False
        '
        'tmrRestoreVisualConfiguration
        '
        '
        'tmrUsers
        '
        Me.tmrUsers.Interval = 120000
        '
        'tmrRefreshBanner
        '
        Me.tmrRefreshBanner.Enabled = True
        Me.tmrRefreshBanner.Interval = 180000
        '
        'pnlBlackDown
        '
        Me.pnlBlackDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBlackDown.BackColor = System.Drawing.Color.Black
        Me.pnlBlackDown.ForeColor = System.Drawing.Color.Black
        Me.pnlBlackDown.Location = New System.Drawing.Point(0, 345)
        Me.pnlBlackDown.Name = "pnlBlackDown"
        Me.pnlBlackDown.Size = New System.Drawing.Size(786, 151)
        Me.pnlBlackDown.TabIndex = 49
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(-100, -100)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 50
        Me.btnCancel.Text = "cancel buton"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(252, 305)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 16)
        Me.lblStatus.TabIndex = 51
        '
        'tmrClearStatus
        '
        Me.tmrClearStatus.Interval = 15000
        '
        'frmMainChat
        '
        Me.AcceptButton = Me.btnSend
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(784, 462)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.AdsPanel)
        Me.Controls.Add(Me.picContacts)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtNewMSG)
        Me.Controls.Add(Me.txtMSGLog)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.picContactsDown)
        Me.Controls.Add(Me.picContactsNormal)
        Me.Controls.Add(Me.picClearBoardDown)
        Me.Controls.Add(Me.picClearBoardHover)
        Me.Controls.Add(Me.picClearBoardNormal)
        Me.Controls.Add(Me.picSendHover)
        Me.Controls.Add(Me.picSendDown)
        Me.Controls.Add(Me.picSendNormal)
        Me.Controls.Add(Me.picClearBoard)
        Me.Controls.Add(Me.picSend)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.pnlBlackDown)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(750, 500)
        Me.Name = "frmMainChat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chat"
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClearBoard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuChangeColor.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClearBoardNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClearBoardHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClearBoardDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
