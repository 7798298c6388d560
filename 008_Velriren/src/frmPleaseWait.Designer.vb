<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPleaseWait
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Public WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmIcon As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuIconShow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCMNew As System.Windows.Forms.MenuItem
    Friend WithEvents cmNewMessage As System.Windows.Forms.MenuItem
    Friend WithEvents cmNewChat As System.Windows.Forms.MenuItem
    Friend WithEvents cmNewGame As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIconExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPleaseWait))
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblProgress = New System.Windows.Forms.Label
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmIcon = New System.Windows.Forms.ContextMenu
        Me.mnuIconShow = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuCMNew = New System.Windows.Forms.MenuItem
        Me.cmNewMessage = New System.Windows.Forms.MenuItem
        Me.cmNewChat = New System.Windows.Forms.MenuItem
        Me.cmNewGame = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuIconExit = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.ForeColor = System.Drawing.Color.Gray
        Me.lblVersion.Location = New System.Drawing.Point(158, 24)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(45, 13)
        Me.lblVersion.TabIndex = 0
        Me.lblVersion.Text = "Version "
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblProgress.ForeColor = System.Drawing.Color.Silver
        Me.lblProgress.Location = New System.Drawing.Point(158, 104)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(54, 13)
        Me.lblProgress.TabIndex = 1
        Me.lblProgress.Text = "Loading..."
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Velriren"
        '
        'cmIcon
        '
        Me.cmIcon.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIconShow, Me.MenuItem1, Me.mnuCMNew, Me.MenuItem5, Me.mnuIconExit})
        '
        'mnuIconShow
        '
        Me.mnuIconShow.DefaultItem = True
        Me.mnuIconShow.Index = 0
        Me.mnuIconShow.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuIconShow.Text = "&Show"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'mnuCMNew
        '
        Me.mnuCMNew.Index = 2
        Me.mnuCMNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmNewMessage, Me.cmNewChat, Me.cmNewGame})
        Me.mnuCMNew.Text = "&New"
        Me.mnuCMNew.Visible = False
        '
        'cmNewMessage
        '
        Me.cmNewMessage.Index = 0
        Me.cmNewMessage.Text = "&Message"
        '
        'cmNewChat
        '
        Me.cmNewChat.Index = 1
        Me.cmNewChat.Text = "&Chat"
        '
        'cmNewGame
        '
        Me.cmNewGame.Index = 2
        Me.cmNewGame.Text = "&Game"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        Me.MenuItem5.Visible = False
        '
        'mnuIconExit
        '
        Me.mnuIconExit.Index = 4
        Me.mnuIconExit.Text = "E&xit"
        '
        'frmPleaseWait
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(297, 126)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.lblVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPleaseWait"
        Me.Opacity = 0.95
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
