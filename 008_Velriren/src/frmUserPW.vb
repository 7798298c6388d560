Imports RoundTextBox

Public Class frmUserPW

    ''' <summary>
    ''' Set only by the tray menu's Exit; btnOK_Click checks it before contacting the server and
    ''' again after a failed call, so a pending retry closes the form with Cancel instead of trying
    ''' again.
    ''' </summary>
    Private _userClosed As Boolean = False

    Public ReadOnly Property UserName() As String
        Get
            Return txtUsername.Text
        End Get
    End Property

    ''' <summary>
    ''' Runs for the OK button, the OK picture, the automatic sign-in from Load and each retry tick.
    ''' A positive user id saves the credentials and closes with OK, an id of zero or less shows an
    ''' error, and an exception starts the retry timer.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        lblError.Text = ""
        txtPassword.txt.PasswordChar = "*"
        ' Blank or whitespace-only entries are rejected here, but the length checks below count
        ' the untrimmed text.
        If txtUsername.Text.Trim <> "" And txtPassword.Text.Trim <> "" Then
            ' A password of 3 characters is rejected; one of exactly 4 passes.
            If txtPassword.Text.Length < 4 Then
                lblError.Text = "Your password must be longer then 4 charcters"
                ' Load hid the form, so a stored password that fails this check makes the dialog
                ' appear for correction.
                Me.Visible = True
            Else
                If txtUsername.Text.Length < 4 Then
                    lblError.Text = "The user name must be 4 characters long or longer"
                    Me.Visible = True
                Else
                    ' Checked before building the client, so a retry tick that fires after Exit
                    ' was chosen ends the dialog without another server call.
                    If _userClosed Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        Exit Sub
                    End If
                    Dim gl As New GLServer.Messages
                    Dim myProxy As Net.WebProxy
                    Dim uid As Long
                    ' The proxy is set only when one is configured.
                    If Config.Proxy.Trim <> "" Then
                        myProxy = New System.Net.WebProxy(Config.Proxy)
                        gl.Proxy = myProxy
                    End If
                    ' Each attempt is bounded by this timeout; after a failure the timer adds its
                    ' own wait before the next try.
                    gl.Timeout = 8000
                    gl.Url = Config.GLServerURL

                    Try
                        '-----------------------------------------------------------------------
                        '   Attempt authentication against the Gaming Server
                        uid = gl.AuthenticateUser(txtUsername.Text, txtPassword.Text)
                        '-----------------------------------------------------------------------

                        '-----------------------------------------------------------------------
                        '   Evaluate the result
                        If uid > 0 Then
                            ' The id, username and password are saved, so the next Load signs in
                            ' again without user input.
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Config.Username = txtUsername.Text
                            Config.Password = txtPassword.Text
                            Config.UID = uid
                            Config.Save()

                            Me.Close()
                            ' The tray icon is hidden as soon as sign-in succeeds.
                            Me.NotifyIcon1.Visible = False
                        Else
                            lblError.Text = "Incorrect user or password"
                        End If
                        '-----------------------------------------------------------------------

                    Catch ex As Exception
                        ' Any exception, not only a timeout, leads here; Exit from the tray is the
                        ' way out of the retry cycle.
                        If _userClosed Then
                            Me.DialogResult = Windows.Forms.DialogResult.Cancel
                            Me.Close()
                            Exit Sub
                        End If
                        ' The cursor is reset before the timer schedules the next attempt through
                        ' tmrRetry_Tick.
                        Me.Cursor = Cursors.Arrow

                        'try again in six seconds; meanwhile the tray menu's Exit ends the sign-in
                        tmrRetry.Start()
                    End Try
                End If
            End If
        Else
            lblError.Text = "Please fill all the fields"
        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult on a form shown modally closes it with Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmUserPW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts hidden and only the tray icon, with its context menu, stays reachable
        ' until validation makes it visible.
        Me.Visible = False
        NotifyIcon1.ContextMenuStrip = ContextMenuStrip1
        ' The automatic attempt runs only when both a stored username and a stored password are
        ' non-blank; a username alone just pre-fills the field.
        If Not Config.Username Is Nothing AndAlso Config.Username.Trim <> "" Then
            Me.txtUsername.Text = Config.Username
            If Not Config.Password Is Nothing AndAlso Config.Password.Trim <> "" Then
                Me.txtPassword.Text = Config.Password
                btnOK_Click(sender, e)
            End If
        End If
    End Sub

#Region "button magic "
    ''' <summary>
    ''' The picture buttons forward to the real button handlers and swap among the hover, pressed
    ''' and normal images kept in the hidden picture boxes.
    ''' </summary>
    Private Sub picOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.Click
        btnOK_Click(sender, e)
    End Sub

    Private Sub picOK_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseMove
        ' Hover image while the pointer is over the OK picture.
        picOK.Image = picOKHover.Image
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.MouseLeave
        picOK.Image = picOKNormal.Image
    End Sub

    Private Sub picOK_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseUp
        ' Releasing the mouse restores the normal image, even while the pointer is still over the
        ' picture.
        picOK.Image = picOKNormal.Image
    End Sub

    Private Sub picOK_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseDown
        picOK.Image = picOKDown.Image
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        btnCancel_Click(sender, e)
    End Sub

    Private Sub picCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown
        picCancel.Image = picCancelDown.Image
    End Sub

    Private Sub picCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseUp
        picCancel.Image = picCancelNormal.Image
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = picCancelNormal.Image
    End Sub

    Private Sub picCancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseMove
        picCancel.Image = picCancelHover.Image
    End Sub

    '--------------------------------------------------------------
    '   Menu 
    Private Sub mnuIconExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Marks the exit so that an attempt still in progress or scheduled ends with Cancel instead of
    ''' retrying.
    ''' </summary>
    Private Sub cntxtExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtExit.Click
        '--------------------------------------------------------------
        '   User asked to exit the app
        _userClosed = True
        ' Cancel closes the dialog at once when it is shown modally; the flag above covers a retry
        ' that fires later.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        '--------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Takes the icon out of the tray while the window system is still there; a cancelled sign-in
    ''' ends the program before this form is disposed, and under Mono a tray icon left to the
    ''' finalizer then fails the exit.
    ''' </summary>
    Private Sub frmUserPW_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        NotifyIcon1.Visible = False
    End Sub

    Private Sub tmrRetry_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRetry.Tick
        ' The timer is stopped first so it fires once per failure; btnOK_Click restarts it only if
        ' this attempt also throws.
        tmrRetry.Stop()
        btnOK_Click(sender, e)
    End Sub
#End Region

   
End Class
