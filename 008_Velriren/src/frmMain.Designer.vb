<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewMessage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVoiceMessage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGames = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlInbox = New System.Windows.Forms.FlowLayoutPanel
        Me.stsMain = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain.SuspendLayout()
        Me.stsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(584, 24)
        Me.mnuMain.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewMessage, Me.mnuChat, Me.mnuVoiceMessage, Me.mnuGames, Me.mnuFileSeparator, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuNewMessage
        '
        Me.mnuNewMessage.Name = "mnuNewMessage"
        Me.mnuNewMessage.Text = "New &message"
        '
        'mnuChat
        '
        Me.mnuChat.Name = "mnuChat"
        Me.mnuChat.Text = "&Chat"
        '
        'mnuVoiceMessage
        '
        Me.mnuVoiceMessage.Name = "mnuVoiceMessage"
        Me.mnuVoiceMessage.Text = "&Voice message"
        '
        'mnuGames
        '
        Me.mnuGames.Name = "mnuGames"
        Me.mnuGames.Text = "&Games"
        '
        'mnuFileSeparator
        '
        Me.mnuFileSeparator.Name = "mnuFileSeparator"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Text = "&About"
        '
        'pnlInbox
        '
        Me.pnlInbox.AutoScroll = True
        Me.pnlInbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.pnlInbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInbox.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlInbox.Location = New System.Drawing.Point(0, 24)
        Me.pnlInbox.Name = "pnlInbox"
        Me.pnlInbox.Size = New System.Drawing.Size(584, 416)
        Me.pnlInbox.TabIndex = 1
        Me.pnlInbox.WrapContents = False
        '
        'stsMain
        '
        Me.stsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.stsMain.Location = New System.Drawing.Point(0, 440)
        Me.stsMain.Name = "stsMain"
        Me.stsMain.Size = New System.Drawing.Size(584, 22)
        Me.stsMain.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Text = ""
        '
        'tmrPoll
        '
        Me.tmrPoll.Interval = 5000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 462)
        Me.Controls.Add(Me.pnlInbox)
        Me.Controls.Add(Me.stsMain)
        Me.Controls.Add(Me.mnuMain)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Velriren"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.stsMain.ResumeLayout(False)
        Me.stsMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewMessage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVoiceMessage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlInbox As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents stsMain As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrPoll As System.Windows.Forms.Timer
End Class
