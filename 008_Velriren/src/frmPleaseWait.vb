''' <summary>
''' Splash form that starts the program and then hosts its tray icon. Its Load creates the main form
''' hidden, shows the progress text the main form raises, then shrinks and fades itself before
''' showing the tray balloon. A left click on the icon, or the Show menu item, restores the main
''' form. Closing the main form ends the application, and closing this form removes the tray icon
''' first.
''' </summary>
Public Class frmPleaseWait

#Region " Windows Form Designer generated code "

    Friend WithEvents MainForm As frmMain

#End Region

    Public Sub ShowProgress(ByVal str As String) Handles MainForm.ShowProgress
        ' Refresh repaints at once, so the text appears while the main form is still busy loading
        ' on the same thread.
        lblProgress.Text = str
        lblProgress.Refresh()
    End Sub

    Sub AnimateMinimizing()
        Dim inc As Integer = 3
        ' Under right-to-left layout the form drifts left instead of right.
        If Config.RTL Then inc = -3

        ' Each pass takes 4 px of width and 2 of height, so a 300×100 form stops after 46 passes,
        ' when its height reaches 8.
        Do While Width >= 10 And Height >= 10
            Size = New Size(Width - 4, Height - 2)
            Location = New Point(Location.X + inc, Location.Y + 10)
            If Opacity > 0.1 Then Opacity = Opacity - 0.05
            Refresh()
        Loop
        Opacity = 0
        NotifyIcon1.BalloonTipText = "Velriren is here..."
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "Velriren"
        NotifyIcon1.Visible = True
        NotifyIcon1.ShowBalloonTip(4000)
    End Sub

    Private Sub MainFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MainForm.FormClosed
        Application.Exit()
    End Sub

    Private Sub frmPleaseWait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Show()
            Refresh()
            lblVersion.Text = "Version " & Application.ProductVersion
            lblVersion.Refresh()
            ' Assigning the WithEvents field hooks ShowProgress and FormClosed before the main
            ' form's Load runs.
            MainForm = New frmMain
            MainForm.Visible = False
            MainForm.Show()
            MainForm.Visible = False
            MainForm.Hide()
            MainForm.NotificationIcon = NotifyIcon1
            AnimateMinimizing()
            ' The menu is attached only after the animation, so the icon has no right-click menu
            ' until startup ends.
            NotifyIcon1.ContextMenu = cmIcon
        Catch ex As Exception
            MsgBox("Velriren could not start: " & ex.Message, MsgBoxStyle.Critical)
            Me.Close()
        End Try
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        ' The right button opens the icon's menu only.
        If e.Button = MouseButtons.Left Then MainForm.AnimateMaximizing()
    End Sub

    Private Sub mnuIconShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIconShow.Click
        ' A made-up left click sends the menu item down the same restore path.
        NotifyIcon1_MouseClick(sender, New System.Windows.Forms.MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Sub mnuIconExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIconExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Takes the icon out of the tray while the window system is still there; under Mono a tray icon
    ''' left to the finalizer fails the exit.
    ''' </summary>
    Private Sub frmPleaseWait_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        NotifyIcon1.Dispose()
    End Sub
End Class
