Partial Class frmUsers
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lstUsers As System.Windows.Forms.ListBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lstSearch As System.Windows.Forms.ListBox
    Friend WithEvents cntxAdd As System.Windows.Forms.MenuItem
    Friend WithEvents cntxAddFriend As System.Windows.Forms.ContextMenu
    Friend WithEvents cntxRemoveFriend As System.Windows.Forms.ContextMenu
    Friend WithEvents cntxRemove As System.Windows.Forms.MenuItem
    Friend WithEvents txtSearch As RoundTextBox.RoundTextBox
    Friend WithEvents RoundShape1 As RoundTextBox.RoundShape
    Friend WithEvents RoundShape2 As RoundTextBox.RoundShape
    Friend WithEvents picOKHover As System.Windows.Forms.PictureBox
    Friend WithEvents picOKDown As System.Windows.Forms.PictureBox
    Friend WithEvents picOKNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picOK As System.Windows.Forms.PictureBox
    Friend WithEvents picSearchHover As System.Windows.Forms.PictureBox
    Friend WithEvents picSearchDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSearchNormal As System.Windows.Forms.PictureBox
    Friend WithEvents PicSearch As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelHover As System.Windows.Forms.PictureBox
    Friend WithEvents picCancelDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picAddNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picAddDown As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddHover As System.Windows.Forms.PictureBox
    Friend WithEvents picAdd As System.Windows.Forms.PictureBox
    Friend WithEvents picRemoveNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picRemoveDown As System.Windows.Forms.PictureBox
    Friend WithEvents picRemoveHover As System.Windows.Forms.PictureBox
    Friend WithEvents PicRemove As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents picRemoveDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picAddDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picOKDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents tmrAllUsers As System.Windows.Forms.Timer
    Friend WithEvents lblAll1 As System.Windows.Forms.Label
    Friend WithEvents lblAll3 As System.Windows.Forms.Label
    Friend WithEvents lblAll2 As System.Windows.Forms.Label
    Friend WithEvents lblUserNotFound As System.Windows.Forms.Label
    Friend WithEvents lblAll4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsers))
        Me.lstUsers = New System.Windows.Forms.ListBox
        Me.cntxRemoveFriend = New System.Windows.Forms.ContextMenu
        Me.cntxRemove = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lstSearch = New System.Windows.Forms.ListBox
        Me.cntxAddFriend = New System.Windows.Forms.ContextMenu
        Me.cntxAdd = New System.Windows.Forms.MenuItem
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtSearch = New RoundTextBox.RoundTextBox
        Me.RoundShape1 = New RoundTextBox.RoundShape
        Me.RoundShape2 = New RoundTextBox.RoundShape
        Me.picOKHover = New System.Windows.Forms.PictureBox
        Me.picOKDown = New System.Windows.Forms.PictureBox
        Me.picOKNormal = New System.Windows.Forms.PictureBox
        Me.picOK = New System.Windows.Forms.PictureBox
        Me.picSearchHover = New System.Windows.Forms.PictureBox
        Me.picSearchDown = New System.Windows.Forms.PictureBox
        Me.picSearchNormal = New System.Windows.Forms.PictureBox
        Me.PicSearch = New System.Windows.Forms.PictureBox
        Me.picCancelNormal = New System.Windows.Forms.PictureBox
        Me.picCancelHover = New System.Windows.Forms.PictureBox
        Me.picCancelDown = New System.Windows.Forms.PictureBox
        Me.picCancel = New System.Windows.Forms.PictureBox
        Me.picAddNormal = New System.Windows.Forms.PictureBox
        Me.picAddDown = New System.Windows.Forms.PictureBox
        Me.PicAddHover = New System.Windows.Forms.PictureBox
        Me.picAdd = New System.Windows.Forms.PictureBox
        Me.picRemoveNormal = New System.Windows.Forms.PictureBox
        Me.picRemoveDown = New System.Windows.Forms.PictureBox
        Me.picRemoveHover = New System.Windows.Forms.PictureBox
        Me.PicRemove = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblUser = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCaption = New System.Windows.Forms.Label
        Me.picRemoveDisabled = New System.Windows.Forms.PictureBox
        Me.picAddDisabled = New System.Windows.Forms.PictureBox
        Me.picOKDisabled = New System.Windows.Forms.PictureBox
        Me.lblAll1 = New System.Windows.Forms.Label
        Me.lblAll3 = New System.Windows.Forms.Label
        Me.lblAll2 = New System.Windows.Forms.Label
        Me.lblAll4 = New System.Windows.Forms.Label
        Me.tmrAllUsers = New System.Windows.Forms.Timer(Me.components)
        Me.lblUserNotFound = New System.Windows.Forms.Label
        CType(Me.picOKHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSearchHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSearchDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSearchNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAddNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAddDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAddHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRemoveNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRemoveDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRemoveHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRemoveDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAddDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOKDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstUsers
        '
        Me.lstUsers.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(227, Byte), CType(227, Byte))
        Me.lstUsers.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstUsers.ContextMenu = Me.cntxRemoveFriend
        Me.lstUsers.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUsers.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstUsers.ForeColor = System.Drawing.Color.LemonChiffon
        Me.lstUsers.Location = New System.Drawing.Point(24, 88)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstUsers.Size = New System.Drawing.Size(360, 182)
        Me.lstUsers.Sorted = True
        Me.lstUsers.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lstUsers, "Pick one or more contacts")
        '
        'cntxRemoveFriend
        '
        Me.cntxRemoveFriend.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cntxRemove})
        '
        'cntxRemove
        '
        Me.cntxRemove.Enabled = False
        Me.cntxRemove.Index = 0
        Me.cntxRemove.Text = "Remove friend"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        '
        'btnOK
        '
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(584, 304)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 25)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(576, 336)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'lstSearch
        '
        Me.lstSearch.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(227, Byte), CType(227, Byte))
        Me.lstSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstSearch.ContextMenu = Me.cntxAddFriend
        Me.lstSearch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstSearch.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lstSearch.ForeColor = System.Drawing.Color.LemonChiffon
        Me.lstSearch.Location = New System.Drawing.Point(27, 424)
        Me.lstSearch.Name = "lstSearch"
        Me.lstSearch.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstSearch.Size = New System.Drawing.Size(357, 104)
        Me.lstSearch.Sorted = True
        Me.lstSearch.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.lstSearch, "Pick one or more contacts")
        '
        'cntxAddFriend
        '
        Me.cntxAddFriend.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cntxAdd})
        '
        'cntxAdd
        '
        Me.cntxAdd.Enabled = False
        Me.cntxAdd.Index = 0
        Me.cntxAdd.Text = "Add as friend"
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Location = New System.Drawing.Point(584, 400)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.Text = "&Search"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(227, Byte), CType(227, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(24, 357)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(298, 25)
        Me.txtSearch.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtSearch, "Enter type name (3 letters min) and click the Search button")
        '
        'RoundShape1
        '
        Me.RoundShape1.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(227, Byte), CType(227, Byte))
        Me.RoundShape1.Location = New System.Drawing.Point(16, 72)
        Me.RoundShape1.Name = "RoundShape1"
        Me.RoundShape1.Size = New System.Drawing.Size(384, 216)
        Me.RoundShape1.TabIndex = 27
        '
        'RoundShape2
        '
        Me.RoundShape2.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(227, Byte), CType(227, Byte))
        Me.RoundShape2.Location = New System.Drawing.Point(16, 416)
        Me.RoundShape2.Name = "RoundShape2"
        Me.RoundShape2.Size = New System.Drawing.Size(384, 120)
        Me.RoundShape2.TabIndex = 28
        '
        'picOKHover
        '
        Me.picOKHover.Image = CType(resources.GetObject("picOKHover.Image"), System.Drawing.Image)
        Me.picOKHover.Location = New System.Drawing.Point(480, 504)
        Me.picOKHover.Name = "picOKHover"
        Me.picOKHover.Size = New System.Drawing.Size(75, 35)
        Me.picOKHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKHover.TabIndex = 37
        Me.picOKHover.TabStop = False
        Me.picOKHover.Visible = False
        '
        'picOKDown
        '
        Me.picOKDown.Image = CType(resources.GetObject("picOKDown.Image"), System.Drawing.Image)
        Me.picOKDown.Location = New System.Drawing.Point(512, 504)
        Me.picOKDown.Name = "picOKDown"
        Me.picOKDown.Size = New System.Drawing.Size(75, 35)
        Me.picOKDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKDown.TabIndex = 36
        Me.picOKDown.TabStop = False
        Me.picOKDown.Visible = False
        '
        'picOKNormal
        '
        Me.picOKNormal.Image = CType(resources.GetObject("picOKNormal.Image"), System.Drawing.Image)
        Me.picOKNormal.Location = New System.Drawing.Point(560, 504)
        Me.picOKNormal.Name = "picOKNormal"
        Me.picOKNormal.Size = New System.Drawing.Size(75, 35)
        Me.picOKNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKNormal.TabIndex = 35
        Me.picOKNormal.TabStop = False
        Me.picOKNormal.Visible = False
        '
        'picOK
        '
        Me.picOK.Enabled = False
        Me.picOK.Image = CType(resources.GetObject("picOK.Image"), System.Drawing.Image)
        Me.picOK.Location = New System.Drawing.Point(328, 591)
        Me.picOK.Name = "picOK"
        Me.picOK.Size = New System.Drawing.Size(75, 35)
        Me.picOK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOK.TabIndex = 34
        Me.picOK.TabStop = False
        '
        'picSearchHover
        '
        Me.picSearchHover.Image = CType(resources.GetObject("picSearchHover.Image"), System.Drawing.Image)
        Me.picSearchHover.Location = New System.Drawing.Point(456, 24)
        Me.picSearchHover.Name = "picSearchHover"
        Me.picSearchHover.Size = New System.Drawing.Size(75, 35)
        Me.picSearchHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSearchHover.TabIndex = 41
        Me.picSearchHover.TabStop = False
        Me.picSearchHover.Visible = False
        '
        'picSearchDown
        '
        Me.picSearchDown.Image = CType(resources.GetObject("picSearchDown.Image"), System.Drawing.Image)
        Me.picSearchDown.Location = New System.Drawing.Point(456, 48)
        Me.picSearchDown.Name = "picSearchDown"
        Me.picSearchDown.Size = New System.Drawing.Size(75, 35)
        Me.picSearchDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSearchDown.TabIndex = 40
        Me.picSearchDown.TabStop = False
        Me.picSearchDown.Visible = False
        '
        'picSearchNormal
        '
        Me.picSearchNormal.Image = CType(resources.GetObject("picSearchNormal.Image"), System.Drawing.Image)
        Me.picSearchNormal.Location = New System.Drawing.Point(456, 88)
        Me.picSearchNormal.Name = "picSearchNormal"
        Me.picSearchNormal.Size = New System.Drawing.Size(75, 35)
        Me.picSearchNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSearchNormal.TabIndex = 39
        Me.picSearchNormal.TabStop = False
        Me.picSearchNormal.Visible = False
        '
        'PicSearch
        '
        Me.PicSearch.Image = CType(resources.GetObject("PicSearch.Image"), System.Drawing.Image)
        Me.PicSearch.Location = New System.Drawing.Point(328, 357)
        Me.PicSearch.Name = "PicSearch"
        Me.PicSearch.Size = New System.Drawing.Size(75, 35)
        Me.PicSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSearch.TabIndex = 38
        Me.PicSearch.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicSearch, "Click to search for a contact")
        '
        'picCancelNormal
        '
        Me.picCancelNormal.Image = CType(resources.GetObject("picCancelNormal.Image"), System.Drawing.Image)
        Me.picCancelNormal.Location = New System.Drawing.Point(472, 536)
        Me.picCancelNormal.Name = "picCancelNormal"
        Me.picCancelNormal.Size = New System.Drawing.Size(75, 35)
        Me.picCancelNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelNormal.TabIndex = 45
        Me.picCancelNormal.TabStop = False
        Me.picCancelNormal.Visible = False
        '
        'picCancelHover
        '
        Me.picCancelHover.Image = CType(resources.GetObject("picCancelHover.Image"), System.Drawing.Image)
        Me.picCancelHover.Location = New System.Drawing.Point(520, 536)
        Me.picCancelHover.Name = "picCancelHover"
        Me.picCancelHover.Size = New System.Drawing.Size(75, 35)
        Me.picCancelHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelHover.TabIndex = 44
        Me.picCancelHover.TabStop = False
        Me.picCancelHover.Visible = False
        '
        'picCancelDown
        '
        Me.picCancelDown.Image = CType(resources.GetObject("picCancelDown.Image"), System.Drawing.Image)
        Me.picCancelDown.Location = New System.Drawing.Point(560, 536)
        Me.picCancelDown.Name = "picCancelDown"
        Me.picCancelDown.Size = New System.Drawing.Size(75, 35)
        Me.picCancelDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancelDown.TabIndex = 43
        Me.picCancelDown.TabStop = False
        Me.picCancelDown.Visible = False
        '
        'picCancel
        '
        Me.picCancel.Image = CType(resources.GetObject("picCancel.Image"), System.Drawing.Image)
        Me.picCancel.Location = New System.Drawing.Point(240, 591)
        Me.picCancel.Name = "picCancel"
        Me.picCancel.Size = New System.Drawing.Size(75, 35)
        Me.picCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCancel.TabIndex = 42
        Me.picCancel.TabStop = False
        '
        'picAddNormal
        '
        Me.picAddNormal.Image = CType(resources.GetObject("picAddNormal.Image"), System.Drawing.Image)
        Me.picAddNormal.Location = New System.Drawing.Point(432, 360)
        Me.picAddNormal.Name = "picAddNormal"
        Me.picAddNormal.Size = New System.Drawing.Size(125, 35)
        Me.picAddNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAddNormal.TabIndex = 49
        Me.picAddNormal.TabStop = False
        Me.picAddNormal.Visible = False
        '
        'picAddDown
        '
        Me.picAddDown.Image = CType(resources.GetObject("picAddDown.Image"), System.Drawing.Image)
        Me.picAddDown.Location = New System.Drawing.Point(560, 360)
        Me.picAddDown.Name = "picAddDown"
        Me.picAddDown.Size = New System.Drawing.Size(125, 35)
        Me.picAddDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAddDown.TabIndex = 48
        Me.picAddDown.TabStop = False
        Me.picAddDown.Visible = False
        '
        'PicAddHover
        '
        Me.PicAddHover.Image = CType(resources.GetObject("PicAddHover.Image"), System.Drawing.Image)
        Me.PicAddHover.Location = New System.Drawing.Point(664, 360)
        Me.PicAddHover.Name = "PicAddHover"
        Me.PicAddHover.Size = New System.Drawing.Size(125, 35)
        Me.PicAddHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddHover.TabIndex = 47
        Me.PicAddHover.TabStop = False
        Me.PicAddHover.Visible = False
        '
        'picAdd
        '
        Me.picAdd.Enabled = False
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(280, 545)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.Size = New System.Drawing.Size(125, 35)
        Me.picAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAdd.TabIndex = 46
        Me.picAdd.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picAdd, "Click to add this contact to your friends list")
        '
        'picRemoveNormal
        '
        Me.picRemoveNormal.Image = CType(resources.GetObject("picRemoveNormal.Image"), System.Drawing.Image)
        Me.picRemoveNormal.Location = New System.Drawing.Point(608, 136)
        Me.picRemoveNormal.Name = "picRemoveNormal"
        Me.picRemoveNormal.Size = New System.Drawing.Size(150, 35)
        Me.picRemoveNormal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRemoveNormal.TabIndex = 53
        Me.picRemoveNormal.TabStop = False
        Me.picRemoveNormal.Visible = False
        '
        'picRemoveDown
        '
        Me.picRemoveDown.Image = CType(resources.GetObject("picRemoveDown.Image"), System.Drawing.Image)
        Me.picRemoveDown.Location = New System.Drawing.Point(456, 184)
        Me.picRemoveDown.Name = "picRemoveDown"
        Me.picRemoveDown.Size = New System.Drawing.Size(150, 35)
        Me.picRemoveDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRemoveDown.TabIndex = 52
        Me.picRemoveDown.TabStop = False
        Me.picRemoveDown.Visible = False
        '
        'picRemoveHover
        '
        Me.picRemoveHover.Image = CType(resources.GetObject("picRemoveHover.Image"), System.Drawing.Image)
        Me.picRemoveHover.Location = New System.Drawing.Point(608, 184)
        Me.picRemoveHover.Name = "picRemoveHover"
        Me.picRemoveHover.Size = New System.Drawing.Size(150, 35)
        Me.picRemoveHover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRemoveHover.TabIndex = 51
        Me.picRemoveHover.TabStop = False
        Me.picRemoveHover.Visible = False
        '
        'PicRemove
        '
        Me.PicRemove.Enabled = False
        Me.PicRemove.Image = CType(resources.GetObject("PicRemove.Image"), System.Drawing.Image)
        Me.PicRemove.Location = New System.Drawing.Point(256, 296)
        Me.PicRemove.Name = "PicRemove"
        Me.PicRemove.Size = New System.Drawing.Size(150, 35)
        Me.PicRemove.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicRemove.TabIndex = 50
        Me.PicRemove.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicRemove, "Click to remove this contact from your friends list")
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblUser.ForeColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.lblUser.Location = New System.Drawing.Point(24, 54)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(68, 16)
        Me.lblUser.TabIndex = 54
        Me.lblUser.Text = "My friends"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 400)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 16)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Search results"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 341)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Enter name to search"
        '
        'lblCaption
        '
        Me.lblCaption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.Black
        Me.lblCaption.Location = New System.Drawing.Point(16, 8)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(368, 40)
        Me.lblCaption.TabIndex = 57
        Me.lblCaption.Text = "Your contacts"
        '
        'picRemoveDisabled
        '
        Me.picRemoveDisabled.Image = CType(resources.GetObject("picRemoveDisabled.Image"), System.Drawing.Image)
        Me.picRemoveDisabled.Location = New System.Drawing.Point(456, 144)
        Me.picRemoveDisabled.Name = "picRemoveDisabled"
        Me.picRemoveDisabled.Size = New System.Drawing.Size(150, 35)
        Me.picRemoveDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRemoveDisabled.TabIndex = 58
        Me.picRemoveDisabled.TabStop = False
        Me.picRemoveDisabled.Visible = False
        '
        'picAddDisabled
        '
        Me.picAddDisabled.Image = CType(resources.GetObject("picAddDisabled.Image"), System.Drawing.Image)
        Me.picAddDisabled.Location = New System.Drawing.Point(432, 392)
        Me.picAddDisabled.Name = "picAddDisabled"
        Me.picAddDisabled.Size = New System.Drawing.Size(125, 35)
        Me.picAddDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAddDisabled.TabIndex = 59
        Me.picAddDisabled.TabStop = False
        Me.picAddDisabled.Visible = False
        '
        'picOKDisabled
        '
        Me.picOKDisabled.Image = CType(resources.GetObject("picOKDisabled.Image"), System.Drawing.Image)
        Me.picOKDisabled.Location = New System.Drawing.Point(632, 504)
        Me.picOKDisabled.Name = "picOKDisabled"
        Me.picOKDisabled.Size = New System.Drawing.Size(75, 35)
        Me.picOKDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOKDisabled.TabIndex = 60
        Me.picOKDisabled.TabStop = False
        Me.picOKDisabled.Visible = False
        '
        'lblAll1
        '
        Me.lblAll1.Location = New System.Drawing.Point(407, 0)
        Me.lblAll1.Name = "lblAll1"
        Me.lblAll1.Size = New System.Drawing.Size(16, 23)
        Me.lblAll1.TabIndex = 61
        '
        'lblAll3
        '
        Me.lblAll3.Enabled = False
        Me.lblAll3.Location = New System.Drawing.Point(0, 621)
        Me.lblAll3.Name = "lblAll3"
        Me.lblAll3.Size = New System.Drawing.Size(16, 23)
        Me.lblAll3.TabIndex = 62
        '
        'lblAll2
        '
        Me.lblAll2.Enabled = False
        Me.lblAll2.Location = New System.Drawing.Point(401, 621)
        Me.lblAll2.Name = "lblAll2"
        Me.lblAll2.Size = New System.Drawing.Size(16, 23)
        Me.lblAll2.TabIndex = 63
        '
        'lblAll4
        '
        Me.lblAll4.Enabled = False
        Me.lblAll4.Location = New System.Drawing.Point(0, 0)
        Me.lblAll4.Name = "lblAll4"
        Me.lblAll4.Size = New System.Drawing.Size(16, 23)
        Me.lblAll4.TabIndex = 64
        '
        'tmrAllUsers
        '
        Me.tmrAllUsers.Interval = 3000
        '
        'lblUserNotFound
        '
        Me.lblUserNotFound.AutoSize = True
        Me.lblUserNotFound.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(227, Byte), CType(227, Byte))
        Me.lblUserNotFound.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblUserNotFound.ForeColor = System.Drawing.Color.Maroon
        Me.lblUserNotFound.Location = New System.Drawing.Point(30, 427)
        Me.lblUserNotFound.Name = "lblUserNotFound"
        Me.lblUserNotFound.Size = New System.Drawing.Size(161, 16)
        Me.lblUserNotFound.TabIndex = 65
        Me.lblUserNotFound.Text = "Could not find such user"
        Me.lblUserNotFound.Visible = False
        '
        'frmUsers
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(194, Byte), CType(205, Byte), CType(217, Byte))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(417, 644)
        Me.Controls.Add(Me.lblUserNotFound)
        Me.Controls.Add(Me.lblAll4)
        Me.Controls.Add(Me.lblAll2)
        Me.Controls.Add(Me.lblAll3)
        Me.Controls.Add(Me.lblAll1)
        Me.Controls.Add(Me.picOKDisabled)
        Me.Controls.Add(Me.picAddDisabled)
        Me.Controls.Add(Me.picRemoveDisabled)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.picRemoveNormal)
        Me.Controls.Add(Me.picRemoveDown)
        Me.Controls.Add(Me.picRemoveHover)
        Me.Controls.Add(Me.PicRemove)
        Me.Controls.Add(Me.picAddNormal)
        Me.Controls.Add(Me.picAddDown)
        Me.Controls.Add(Me.PicAddHover)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.picCancelNormal)
        Me.Controls.Add(Me.picCancelHover)
        Me.Controls.Add(Me.picCancelDown)
        Me.Controls.Add(Me.picCancel)
        Me.Controls.Add(Me.picSearchHover)
        Me.Controls.Add(Me.picSearchDown)
        Me.Controls.Add(Me.picSearchNormal)
        Me.Controls.Add(Me.PicSearch)
        Me.Controls.Add(Me.picOKHover)
        Me.Controls.Add(Me.picOKDown)
        Me.Controls.Add(Me.picOKNormal)
        Me.Controls.Add(Me.picOK)
        Me.Controls.Add(Me.lstSearch)
        Me.Controls.Add(Me.RoundShape2)
        Me.Controls.Add(Me.lstUsers)
        Me.Controls.Add(Me.RoundShape1)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUsers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contacts"
        Me.TopMost = True
        CType(Me.picOKHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSearchHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSearchDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSearchNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancelDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAddNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAddDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRemoveNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRemoveDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRemoveHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRemoveDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAddDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOKDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
