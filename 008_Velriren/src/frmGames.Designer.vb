Partial Class frmGames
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

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lnkGetMoreGames As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lstGames As RoundTextBox.RoundListBox
    Friend WithEvents lstProp As RoundTextBox.RoundListBox
    Friend WithEvents picContactsDown As System.Windows.Forms.PictureBox
    Friend WithEvents picContactsNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picContacts As System.Windows.Forms.PictureBox
    Friend WithEvents txtTo As RoundTextBox.RoundTextBox
    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelHover As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picSendHover As System.Windows.Forms.PictureBox
    Friend WithEvents picSendDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSend As System.Windows.Forms.PictureBox
    Friend WithEvents picSendNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picAttachNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picAttachDown As System.Windows.Forms.PictureBox
    Friend WithEvents picAttachHover As System.Windows.Forms.PictureBox
    Friend WithEvents picAttach As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cmGames As System.Windows.Forms.ContextMenu
    Friend WithEvents cmGamesDeleteGame As System.Windows.Forms.MenuItem
    Friend WithEvents picUninstallNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picUninstallHover As System.Windows.Forms.PictureBox
    Friend WithEvents picUninstallDown As System.Windows.Forms.PictureBox
    Friend WithEvents picUninstall As System.Windows.Forms.PictureBox
    Friend WithEvents picUninstallDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents tmrChangeColor As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGames))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.lnkGetMoreGames = New System.Windows.Forms.LinkLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lstGames = New RoundTextBox.RoundListBox
        Me.lstProp = New RoundTextBox.RoundListBox
        Me.txtTo = New RoundTextBox.RoundTextBox
        Me.picContactsDown = New System.Windows.Forms.PictureBox
        Me.picContactsNormal = New System.Windows.Forms.PictureBox
        Me.picContacts = New System.Windows.Forms.PictureBox
        Me.picCancelNormal = New System.Windows.Forms.PictureBox
        Me.picCancelHover = New System.Windows.Forms.PictureBox
        Me.picCancelDown = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picSendHover = New System.Windows.Forms.PictureBox
        Me.picSendDown = New System.Windows.Forms.PictureBox
        Me.picSendNormal = New System.Windows.Forms.PictureBox
        Me.picSend = New System.Windows.Forms.PictureBox
        Me.picAttachNormal = New System.Windows.Forms.PictureBox
        Me.picAttachDown = New System.Windows.Forms.PictureBox
        Me.picAttachHover = New System.Windows.Forms.PictureBox
        Me.picAttach = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.cmGames = New System.Windows.Forms.ContextMenu
        Me.cmGamesDeleteGame = New System.Windows.Forms.MenuItem
        Me.picUninstallNormal = New System.Windows.Forms.PictureBox
        Me.picUninstallHover = New System.Windows.Forms.PictureBox
        Me.picUninstallDown = New System.Windows.Forms.PictureBox
        Me.picUninstall = New System.Windows.Forms.PictureBox
        Me.picUninstallDisabled = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.tmrChangeColor = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContactsNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSendNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAttachNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAttachDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAttachHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAttach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUninstallNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUninstallHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUninstallDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUninstall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUninstallDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'lnkGetMoreGames
        '
        Me.lnkGetMoreGames.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkGetMoreGames.AutoSize = True
        Me.lnkGetMoreGames.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lnkGetMoreGames.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lnkGetMoreGames.LinkColor = System.Drawing.Color.Blue
        Me.lnkGetMoreGames.Location = New System.Drawing.Point(537, 9)
        Me.lnkGetMoreGames.Name = "lnkGetMoreGames"
        Me.lnkGetMoreGames.Size = New System.Drawing.Size(140, 16)
        Me.lnkGetMoreGames.TabIndex = 24
        Me.lnkGetMoreGames.TabStop = True
        Me.lnkGetMoreGames.Text = "Download more games"
        Me.lnkGetMoreGames.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(9, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, -32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(78, 662)
        Me.Panel2.TabIndex = 26
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 528)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(75, 127)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'lstGames
        '
        Me.lstGames.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstGames.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lstGames.Location = New System.Drawing.Point(99, 39)
        Me.lstGames.Name = "lstGames"
        Me.lstGames.Size = New System.Drawing.Size(594, 254)
        Me.lstGames.TabIndex = 27
        '
        'lstProp
        '
        Me.lstProp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProp.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lstProp.Location = New System.Drawing.Point(98, 366)
        Me.lstProp.Name = "lstProp"
        Me.lstProp.Size = New System.Drawing.Size(594, 99)
        Me.lstProp.TabIndex = 28
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtTo.Location = New System.Drawing.Point(154, 479)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(538, 24)
        Me.txtTo.TabIndex = 46
        '
        'picContactsDown
        '
        Me.picContactsDown.Image = CType(resources.GetObject("picContactsDown.Image"), System.Drawing.Image)
        Me.picContactsDown.Location = New System.Drawing.Point(107, 480)
        Me.picContactsDown.Name = "picContactsDown"
        Me.picContactsDown.Size = New System.Drawing.Size(40, 40)
        Me.picContactsDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContactsDown.TabIndex = 45
        Me.picContactsDown.TabStop = False
        Me.picContactsDown.Visible = False
        '
        'picContactsNormal
        '
        Me.picContactsNormal.Image = CType(resources.GetObject("picContactsNormal.Image"), System.Drawing.Image)
        Me.picContactsNormal.Location = New System.Drawing.Point(91, 480)
        Me.picContactsNormal.Name = "picContactsNormal"
        Me.picContactsNormal.Size = New System.Drawing.Size(40, 40)
        Me.picContactsNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContactsNormal.TabIndex = 44
        Me.picContactsNormal.TabStop = False
        Me.picContactsNormal.Visible = False
        '
        'picContacts
        '
        Me.picContacts.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picContacts.Image = CType(resources.GetObject("picContacts.Image"), System.Drawing.Image)
        Me.picContacts.Location = New System.Drawing.Point(106, 471)
        Me.picContacts.Name = "picContacts"
        Me.picContacts.Size = New System.Drawing.Size(40, 40)
        Me.picContacts.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContacts.TabIndex = 43
        Me.picContacts.TabStop = False
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(720, 472)
        Me.picCancelNormal.Name = "picCancelNormal"
        Me.picCancelNormal.Size = New System.Drawing.Size(75, 35)
        Me.picCancelNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelNormal.TabIndex = 61
        Me.picCancelNormal.TabStop = False
        Me.picCancelNormal.Visible = False
        '
        'picCancelHover
        '
        Me.picCancelHover.Image = CType(resources.GetObject("picCancelHover.Image"), System.Drawing.Image)
        Me.picCancelHover.Location = New System.Drawing.Point(768, 472)
        Me.picCancelHover.Name = "picCancelHover"
        Me.picCancelHover.Size = New System.Drawing.Size(75, 35)
        Me.picCancelHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelHover.TabIndex = 60
        Me.picCancelHover.TabStop = False
        Me.picCancelHover.Visible = False
        '
        'picCancelDown
        '
        Me.picCancelDown.Image = CType(resources.GetObject("picCancelDown.Image"), System.Drawing.Image)
        Me.picCancelDown.Location = New System.Drawing.Point(808, 472)
        Me.picCancelDown.Name = "picCancelDown"
        Me.picCancelDown.Size = New System.Drawing.Size(75, 35)
        Me.picCancelDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelDown.TabIndex = 59
        Me.picCancelDown.TabStop = False
        Me.picCancelDown.Visible = False
        '
        'picCancel
        '
        Me.picCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(470, 524)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 58
        Me.picCancel.TabStop = False
        '
        'picSendHover
        '
        Me.picSendHover.Image = CType(resources.GetObject("picSendHover.Image"), System.Drawing.Image)
        Me.picSendHover.Location = New System.Drawing.Point(728, 440)
        Me.picSendHover.Name = "picSendHover"
        Me.picSendHover.Size = New System.Drawing.Size(75, 35)
        Me.picSendHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendHover.TabIndex = 57
        Me.picSendHover.TabStop = False
        Me.picSendHover.Visible = False
        '
        'picSendDown
        '
        Me.picSendDown.Image = CType(resources.GetObject("picSendDown.Image"), System.Drawing.Image)
        Me.picSendDown.Location = New System.Drawing.Point(760, 440)
        Me.picSendDown.Name = "picSendDown"
        Me.picSendDown.Size = New System.Drawing.Size(75, 35)
        Me.picSendDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendDown.TabIndex = 56
        Me.picSendDown.TabStop = False
        Me.picSendDown.Visible = False
        '
        'picSendNormal
        '
        Me.picSendNormal.Image = CType(resources.GetObject("picSendNormal.Image"), System.Drawing.Image)
        Me.picSendNormal.Location = New System.Drawing.Point(808, 440)
        Me.picSendNormal.Name = "picSendNormal"
        Me.picSendNormal.Size = New System.Drawing.Size(75, 35)
        Me.picSendNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSendNormal.TabIndex = 55
        Me.picSendNormal.TabStop = False
        Me.picSendNormal.Visible = False
        '
        'picSend
        '
        Me.picSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSend.Image = CType(resources.GetObject("picSend.Image"), System.Drawing.Image)
        Me.picSend.Location = New System.Drawing.Point(574, 524)
        Me.picSend.Name = "picSend"
        Me.picSend.Size = New System.Drawing.Size(75, 35)
        Me.picSend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSend.TabIndex = 54
        Me.picSend.TabStop = False
        '
        'picAttachNormal
        '
        Me.picAttachNormal.Image = CType(resources.GetObject("picAttachNormal.Image"), System.Drawing.Image)
        Me.picAttachNormal.Location = New System.Drawing.Point(728, 504)
        Me.picAttachNormal.Name = "picAttachNormal"
        Me.picAttachNormal.Size = New System.Drawing.Size(75, 35)
        Me.picAttachNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAttachNormal.TabIndex = 64
        Me.picAttachNormal.TabStop = False
        Me.picAttachNormal.Visible = False
        '
        'picAttachDown
        '
        Me.picAttachDown.Image = CType(resources.GetObject("picAttachDown.Image"), System.Drawing.Image)
        Me.picAttachDown.Location = New System.Drawing.Point(776, 504)
        Me.picAttachDown.Name = "picAttachDown"
        Me.picAttachDown.Size = New System.Drawing.Size(75, 35)
        Me.picAttachDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAttachDown.TabIndex = 63
        Me.picAttachDown.TabStop = False
        Me.picAttachDown.Visible = False
        '
        'picAttachHover
        '
        Me.picAttachHover.Image = CType(resources.GetObject("picAttachHover.Image"), System.Drawing.Image)
        Me.picAttachHover.Location = New System.Drawing.Point(816, 504)
        Me.picAttachHover.Name = "picAttachHover"
        Me.picAttachHover.Size = New System.Drawing.Size(75, 35)
        Me.picAttachHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAttachHover.TabIndex = 62
        Me.picAttachHover.TabStop = False
        Me.picAttachHover.Visible = False
        '
        'picAttach
        '
        Me.picAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picAttach.Image = CType(resources.GetObject("picAttach.Image"), System.Drawing.Image)
        Me.picAttach.Location = New System.Drawing.Point(374, 524)
        Me.picAttach.Name = "picAttach"
        Me.picAttach.Size = New System.Drawing.Size(75, 35)
        Me.picAttach.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAttach.TabIndex = 65
        Me.picAttach.TabStop = False
        Me.picAttach.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(99, 7)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(171, 29)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 66
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(98, 332)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(182, 28)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 67
        Me.PictureBox4.TabStop = False
        '
        'cmGames
        '
        Me.cmGames.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmGamesDeleteGame})
        '
        'cmGamesDeleteGame
        '
        Me.cmGamesDeleteGame.Index = 0
        Me.cmGamesDeleteGame.Text = "&Delete game"
        '
        'picUninstallNormal
        '
        Me.picUninstallNormal.Image = CType(resources.GetObject("picUninstallNormal.Image"), System.Drawing.Image)
        Me.picUninstallNormal.Location = New System.Drawing.Point(688, 232)
        Me.picUninstallNormal.Name = "picUninstallNormal"
        Me.picUninstallNormal.Size = New System.Drawing.Size(75, 35)
        Me.picUninstallNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUninstallNormal.TabIndex = 68
        Me.picUninstallNormal.TabStop = False
        Me.picUninstallNormal.Visible = False
        '
        'picUninstallHover
        '
        Me.picUninstallHover.Image = CType(resources.GetObject("picUninstallHover.Image"), System.Drawing.Image)
        Me.picUninstallHover.Location = New System.Drawing.Point(760, 232)
        Me.picUninstallHover.Name = "picUninstallHover"
        Me.picUninstallHover.Size = New System.Drawing.Size(75, 35)
        Me.picUninstallHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUninstallHover.TabIndex = 69
        Me.picUninstallHover.TabStop = False
        Me.picUninstallHover.Visible = False
        '
        'picUninstallDown
        '
        Me.picUninstallDown.Image = CType(resources.GetObject("picUninstallDown.Image"), System.Drawing.Image)
        Me.picUninstallDown.Location = New System.Drawing.Point(688, 256)
        Me.picUninstallDown.Name = "picUninstallDown"
        Me.picUninstallDown.Size = New System.Drawing.Size(75, 35)
        Me.picUninstallDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUninstallDown.TabIndex = 70
        Me.picUninstallDown.TabStop = False
        Me.picUninstallDown.Visible = False
        '
        'picUninstall
        '
        Me.picUninstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picUninstall.Enabled = False
        Me.picUninstall.Image = CType(resources.GetObject("picUninstall.Image"), System.Drawing.Image)
        Me.picUninstall.Location = New System.Drawing.Point(617, 299)
        Me.picUninstall.Name = "picUninstall"
        Me.picUninstall.Size = New System.Drawing.Size(75, 35)
        Me.picUninstall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUninstall.TabIndex = 71
        Me.picUninstall.TabStop = False
        '
        'picUninstallDisabled
        '
        Me.picUninstallDisabled.Image = CType(resources.GetObject("picUninstallDisabled.Image"), System.Drawing.Image)
        Me.picUninstallDisabled.Location = New System.Drawing.Point(760, 256)
        Me.picUninstallDisabled.Name = "picUninstallDisabled"
        Me.picUninstallDisabled.Size = New System.Drawing.Size(75, 35)
        Me.picUninstallDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUninstallDisabled.TabIndex = 72
        Me.picUninstallDisabled.TabStop = False
        Me.picUninstallDisabled.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(549, 168)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 73
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'tmrChangeColor
        '
        Me.tmrChangeColor.Interval = 50
        '
        'frmGames
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(716, 571)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.picUninstallDisabled)
        Me.Controls.Add(Me.picUninstall)
        Me.Controls.Add(Me.picUninstallDown)
        Me.Controls.Add(Me.picUninstallHover)
        Me.Controls.Add(Me.picUninstallNormal)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.picAttach)
        Me.Controls.Add(Me.picAttachNormal)
        Me.Controls.Add(Me.picAttachDown)
        Me.Controls.Add(Me.picAttachHover)
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picCancelHover)
        Me.Controls.Add(Me.picCancelDown)
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.picSendHover)
        Me.Controls.Add(Me.picSendDown)
        Me.Controls.Add(Me.picSendNormal)
        Me.Controls.Add(Me.picSend)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.picContactsDown)
        Me.Controls.Add(Me.picContactsNormal)
        Me.Controls.Add(Me.picContacts)
        Me.Controls.Add(Me.lstProp)
        Me.Controls.Add(Me.lstGames)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lnkGetMoreGames)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(542, 429)
        Me.Name = "frmGames"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game selection"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContactsNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSendNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAttachNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAttachDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAttachHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAttach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUninstallNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUninstallHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUninstallDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUninstall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUninstallDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
