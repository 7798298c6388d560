''' <summary>
''' Second step of a wizard that signs a user in, or registers a new user together with the device
''' in use. The user name and password are always entered; ticking chkNewUser also shows the device
''' name, device type and first and last name fields. btnNext_Click checks the fields, then calls
''' RegisterNewUser or AuthenticateUser on a GLServer.Messages client set up from Config. On success
''' it saves the credentials in Config and shows frmWiz3 modally; a No result from that form returns
''' here, and any other result closes this step with it. The key, text and picture handlers all work
''' on the same controls: the KeyDown and KeyPress handlers share IgnoreKey, and the picture boxes
''' mirror the state of the hidden-style buttons.
''' </summary>
Public Class frmWiz2

    ''' <summary>
    ''' Created again on each successful Next and disposed once its dialog returns, so between runs
    ''' it points to a disposed form.
    ''' </summary>
    Private WithEvents nextForm As frmWiz3
    ''' <summary>
    ''' The KeyDown handlers of the user name, password and device name boxes set this flag, and
    ''' their KeyPress handlers read it. WinForms raises KeyDown before KeyPress for one keystroke,
    ''' so each KeyPress acts on the verdict for its own key.
    ''' </summary>
    Private IgnoreKey As Boolean = False

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel tells the caller the wizard was abandoned, while Back returns No.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' No is also the result btnNext_Click treats as "go back" when frmWiz3 returns it, so the
        ' same value moves back one step at every level.
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failing check shows a message and stops. After the
    ''' checks, the new-user box chooses between registration and plain authentication, and both
    ''' paths end in the same frmWiz3 hand-off.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click

        '* 14/08/2007

        txtUsername.Text = formatText(txtUsername.Text)
        ' Each box goes through formatText before any check, so validation and the server call
        ' both see its output, and the boxes show it too.
        txtFirstName.Text = formatText(txtFirstName.Text)
        txtLastName.Text = formatText(txtLastName.Text)
        txtDeviceName.Text = formatText(txtDeviceName.Text)

        ' Text made only of spaces counts as empty. The device and name fields are not checked
        ' here.
        If txtUsername.Text.Trim = "" Or txtPW.Text.Trim = "" Then

            MsgBox("Please fill all the fields", MsgBoxStyle.Information)

        Else

            ' For example, "abc" (length 3) gets the message, while "abcd" passes on to the
            ' password check.
            If txtUsername.Text.Length() < 4 Then

                MsgBox("The user name must be longet then 4 characters", MsgBoxStyle.Information)

            ElseIf txtPW.Text.Length() < 4 Then

                ' A password of four or more characters passes; "abc" is stopped here.
                MsgBox("The password must be longer then 3 characters", MsgBoxStyle.Information)

            Else

                If chkNewUser.Checked Then

                    If chkNewUser.Checked Then
                        ' CStr(Nothing) gives an empty string, so an empty selection counts as
                        ' blank. It also guarantees that the SelectedItem.ToString call below
                        ' never runs on Nothing.
                        If txtDeviceName.Text.Trim = "" Or CStr(cmbDeviceType.cmb.SelectedItem) = "" Then
                            MsgBox("Please fill all the fields", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If

                    ' The names are trimmed before counting, so " Al " becomes "Al" with length 2
                    ' and is rejected.
                    If txtFirstName.Text.Trim.Length() < 3 Then

                        MsgBox("The first name supplied is too short", MsgBoxStyle.Information)
                        Exit Sub

                    ElseIf txtLastName.Text.Trim.Length() < 3 Then

                        MsgBox("The last name supplied is too short", MsgBoxStyle.Information)
                        Exit Sub

                    Else

                        ' Every outcome below, whether success, refusal or exception, sets the
                        ' cursor back to Default.
                        Me.Cursor = Cursors.WaitCursor

                        ' Load adds only "Desktop" and "Laptop", which map to 3 and 4. Any other
                        ' text would leave the Int16 at its default of 0.
                        Dim devicetypeid As Int16
                        Select Case cmbDeviceType.cmb.SelectedItem.ToString

                            Case "Desktop"
                                devicetypeid = 3

                            Case "Laptop"
                                devicetypeid = 4

                        End Select

                        '** 13/08/2007
                        Dim authsup As String = ""
                        Dim server As New GLServer.Messages
                        ' An empty proxy setting leaves the client's default proxy in place;
                        ' otherwise a WebProxy is built from the configured string.
                        Dim Pr As String = Config.Proxy

                        If Pr <> "" Then
                            Dim prox As New System.Net.WebProxy(Pr)
                            server.Proxy = prox
                        End If

                        ' The timeout and URL are set before any call, the same way as on the
                        ' sign-in path further down.
                        server.Timeout = 20000
                        server.Url = Config.GLServerURL
                        Try

                            ' On True, the user name, password and device description are stored
                            ' in Config before frmWiz3 opens. On False, the server's refusal is
                            ' reported and the form stays open for editing.
                            If server.RegisterNewUser(txtUsername.Text, txtPW.Text, txtDeviceName.Text, devicetypeid, txtFirstName.Text, txtLastName.Text, authsup) Then
                                Me.Cursor = Cursors.Default
                                Config.Username = txtUsername.Text
                                Config.Password = txtPW.Text
                                Config.DeviceDescription = txtDeviceName.Text

                                nextForm = New frmWiz3
                                ' frmWiz3 is told which path was taken.
                                nextForm.IsNewUser = chkNewUser.Checked

                                ' ShowDialog blocks until frmWiz3 closes. A form shown this way is
                                ' not disposed on close, so Dispose is called as soon as the
                                ' result is read.
                                Dim nf As DialogResult = nextForm.ShowDialog()
                                nextForm.Dispose()
                                ' No from frmWiz3 means the user went back, so this form keeps its
                                ' result and stays open. Any other result is copied over, which
                                ' closes this modal form and passes that result to its caller.
                                If nf <> Windows.Forms.DialogResult.No Then

                                    Me.DialogResult = nf

                                End If
                                Me.Visible = True

                            Else
                                Me.Cursor = Cursors.Default
                                MsgBox("Unable to register this user name: " & authsup, MsgBoxStyle.Critical)
                            End If
                        Catch ex As Exception

                            ' Reached only when the first call threw. The same registration is
                            ' sent once more with the same arguments, and success is handled
                            ' exactly as above.
                            Try
                                If server.RegisterNewUser(txtUsername.Text, txtPW.Text, txtDeviceName.Text, devicetypeid, txtFirstName.Text, txtLastName.Text, authsup) Then
                                    Me.Cursor = Cursors.Default
                                    Config.Username = txtUsername.Text
                                    Config.Password = txtPW.Text
                                    Config.DeviceDescription = txtDeviceName.Text

                                    nextForm = New frmWiz3
                                    nextForm.IsNewUser = chkNewUser.Checked
                                    Dim nf As DialogResult = nextForm.ShowDialog()
                                    nextForm.Dispose()
                                    If nf <> Windows.Forms.DialogResult.No Then

                                        Me.DialogResult = nf

                                    End If
                                    Me.Visible = True

                                Else
                                    Me.Cursor = Cursors.Default
                                    MsgBox("Unable to register this user name: " & authsup, MsgBoxStyle.Critical)
                                    Exit Sub
                                End If
                            Catch ex2 As Exception
                                Me.Cursor = Cursors.Default
                                ' Only the second exception's message is shown; the first one is
                                ' dropped.
                                MsgBox("Unable to connect to Velriren server: " & ex2.Message, MsgBoxStyle.Critical)
                            End Try


                        End Try

                    End If

                Else

                    ' Sign-in path for an existing user: no device or name checks, only the
                    ' credentials go to the server.
                    Me.Cursor = Cursors.WaitCursor

                    '** 13/08/2007
                    Dim authsup As String = ""
                    Dim server As New GLServer.Messages
                    Dim pr As String = Config.Proxy

                    If pr <> "" Then
                        Dim prox As New System.Net.WebProxy(pr)
                        server.Proxy = prox
                    End If

                    server.Timeout = 20000
                    server.Url = Config.GLServerURL
                    Try
                        ' This form is hidden while frmWiz3 is up, so only one wizard step shows
                        ' at a time; it is shown again after the dialog returns.
                        If server.AuthenticateUser(txtUsername.Text, txtPW.Text) Then
                            Me.Cursor = Cursors.Default
                            Me.Visible = False

                            ' DeviceDescription is left unchanged on this path and keeps whatever
                            ' value Config already held.
                            Config.Username = txtUsername.Text
                            Config.Password = txtPW.Text
                            nextForm = New frmWiz3
                            nextForm.IsNewUser = chkNewUser.Checked

                            Dim nf As DialogResult = nextForm.ShowDialog()
                            nextForm.Dispose()
                            If nf <> Windows.Forms.DialogResult.No Then

                                Me.DialogResult = nf

                            End If
                            Me.Visible = True

                        Else
                            Me.Cursor = Cursors.Default
                            ' A False result is reported as wrong credentials, not as a connection
                            ' problem.
                            MsgBox("The user or password are incorrect", MsgBoxStyle.Critical)
                        End If

                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        ' Exceptions from the call, such as a network failure or timeout, land
                        ' here instead of in the wrong-credentials message.
                        MsgBox("Unable to connect to Velriren server: " & ex.Message, MsgBoxStyle.Critical)
                    End Try

                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Enables Next on the user name alone, without looking at the password or device fields.
    ''' </summary>
    Private Sub txtMailBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If txtUsername.Text.Trim() <> "" Then

            btnNext.Enabled = True

        Else

            btnNext.Enabled = False

        End If

    End Sub

    Private Sub frmWiz2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only these two items exist in the combo, which is why btnNext_Click maps only these two
        ' texts.
        cmbDeviceType.cmb.Items.Add("Desktop")
        cmbDeviceType.cmb.Items.Add("Laptop")

        btnNext.Enabled = False

        ' The mask goes on the inner text box that txtPW exposes as txt.
        txtPW.txt.PasswordChar = "*"c

        ' If Config.Username is Nothing, Trim throws; the empty Catch swallows this and the user
        ' name box stays blank.
        Try
            txtPW.Text = ""

            '** 13/08/2007
            txtUsername.Text = Config.Username.Trim
        Catch ex As Exception

        End Try

        ' Uses the same rule as the KeyUp handlers: both trimmed values need at least four
        ' characters.
        If (txtUsername.Text.Trim.Length >= 4 And txtPW.Text.Trim.Length >= 4) Then
            btnNext.Enabled = True
        End If

        ' Finish has no role on this step. Disabling it raises btnFinish_EnabledChanged when its
        ' state changes, which swaps in the disabled picture.
        btnFinish.Enabled = False

    End Sub

    Private Sub chkNewUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNewUser.CheckedChanged

        ' Hides or shows the nine registration controls as a group, so the new-user fields appear
        ' only when the box is ticked.
        If Not chkNewUser.Checked Then
            txtDeviceName.Visible = False
            lblDeviceName.Visible = False
            lblDeviceType.Visible = False
            cmbDeviceType.Visible = False
            lblExample.Visible = False
            txtFirstName.Visible = False
            lblFirstName.Visible = False
            lblLastName.Visible = False
            txtLastName.Visible = False
        Else
            txtDeviceName.Visible = True
            lblDeviceName.Visible = True
            lblDeviceType.Visible = True
            cmbDeviceType.Visible = True
            lblExample.Visible = True
            txtFirstName.Visible = True
            lblFirstName.Visible = True
            lblLastName.Visible = True
            txtLastName.Visible = True
        End If

        ' Reused to recompute Next, because ticking the box adds the device name and type
        ' requirement. For example, with a user name and password filled in but no device, ticking
        ' disables Next.
        txtUsername_TextChanged(sender, e)

    End Sub

    ''' <summary>
    ''' This rule is repeated in the password, device name and device type handlers. Next needs a
    ''' non-blank user name and password, plus a device name and type when registering.
    ''' </summary>
    Private Sub txtUsername_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtUsername.Text.Trim <> "" And txtPW.Text.Trim <> "" Then
            If chkNewUser.Checked Then
                If txtDeviceName.Text.Trim <> "" And CStr(cmbDeviceType.cmb.SelectedItem) <> "" Then
                    btnNext.Enabled = True
                Else
                    btnNext.Enabled = False
                End If
            Else
                btnNext.Enabled = True
            End If
        Else
            btnNext.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule as txtUsername_TextChanged, evaluated when the password changes.
    ''' </summary>
    Private Sub txtPW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtUsername.Text.Trim <> "" And txtPW.Text.Trim <> "" Then
            If chkNewUser.Checked Then
                If txtDeviceName.Text.Trim <> "" And CStr(cmbDeviceType.cmb.SelectedItem) <> "" Then
                    btnNext.Enabled = True
                Else
                    btnNext.Enabled = False
                End If
            Else
                btnNext.Enabled = True
            End If
        Else
            btnNext.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule, evaluated when the device name changes.
    ''' </summary>
    Private Sub txtDeviceName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtUsername.Text.Trim <> "" And txtPW.Text.Trim <> "" Then
            If chkNewUser.Checked Then
                If txtDeviceName.Text.Trim <> "" And CStr(cmbDeviceType.cmb.SelectedItem) <> "" Then
                    btnNext.Enabled = True
                Else
                    btnNext.Enabled = False
                End If
            Else
                btnNext.Enabled = True
            End If
        Else
            btnNext.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same rule, evaluated when a device type is picked, since selection is part of the new-user
    ''' requirement.
    ''' </summary>
    Private Sub cmbDeviceType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtUsername.Text.Trim <> "" And txtPW.Text.Trim <> "" Then
            If chkNewUser.Checked Then
                If txtDeviceName.Text.Trim <> "" And CStr(cmbDeviceType.cmb.SelectedItem) <> "" Then
                    btnNext.Enabled = True
                Else
                    btnNext.Enabled = False
                End If
            Else
                btnNext.Enabled = True
            End If
        Else
            btnNext.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Decides whether the device name box accepts the next character, by setting the shared
    ''' IgnoreKey flag.
    ''' </summary>
    Private Sub txtDeviceName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' KeyValue is the key code, not the character. 65 to 90 are the letter keys in either
        ' case, 48 to 57 are the top-row digits, and Backspace passes too. Keypad digits (96 to 105),
        ' arrows and Delete fall outside these ranges and set IgnoreKey.
        If ((e.KeyValue > 64 And e.KeyValue < 91) Or e.KeyValue = Keys.Back Or (e.KeyValue > 47 And e.KeyValue < 58)) Then
            IgnoreKey = False
        Else
            IgnoreKey = True
        End If
    End Sub

    ''' <summary>
    ''' Setting Handled stops the character from being inserted, so keys rejected in KeyDown never
    ''' reach the text.
    ''' </summary>
    Private Sub txtDeviceName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If IgnoreKey Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the device name box, applied to the user name.
    ''' </summary>
    Private Sub txtUsername_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If ((e.KeyValue > 64 And e.KeyValue < 91) Or e.KeyValue = Keys.Back Or (e.KeyValue > 47 And e.KeyValue < 58)) Then
            IgnoreKey = False
        Else
            IgnoreKey = True
        End If
    End Sub

    Private Sub txtUsername_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If IgnoreKey Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the verdict of txtPW_KeyDown to the same keystroke.
    ''' </summary>
    Private Sub txtPW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If IgnoreKey Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the password, so only letters, top-row digits and Backspace get through.
    ''' </summary>
    Private Sub txtPW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If ((e.KeyValue > 64 And e.KeyValue < 91) Or e.KeyValue = Keys.Back Or (e.KeyValue > 47 And e.KeyValue < 58)) Then
            IgnoreKey = False
        Else
            IgnoreKey = True
        End If
    End Sub

    ''' <summary>
    ''' KeyUp comes after the keystroke has changed the text, so the four-character rule here has
    ''' the last word after typing. For example, user name "abcd" with password "abc" disables Next.
    ''' </summary>
    Private Sub txtPW_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPW.KeyUp

        If (txtUsername.Text.Trim.Length >= 4 And txtPW.Text.Trim.Length >= 4) Then
            btnNext.Enabled = True
        Else
            btnNext.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same four-character rule, run after each key in the user name box.
    ''' </summary>
    Private Sub txtUsername_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUsername.KeyUp
        If (txtUsername.Text.Trim.Length >= 4 And txtPW.Text.Trim.Length >= 4) Then
            btnNext.Enabled = True
        Else
            btnNext.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The picture acts as a button only while btnCancel is enabled.
    ''' </summary>
    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        If btnCancel.Enabled = True Then
            btnCancel_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Each picture box copies its look from a separate picture box that holds that state's image.
    ''' </summary>
    Private Sub picCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown

        picCancel.Image = picCancelClick.Image

    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave

        picCancel.Image = picCancelNormal.Image

    End Sub

    Private Sub picCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseUp

        picCancel.Image = picCancelNormal.Image

    End Sub

    ''' <summary>
    ''' MouseMove keeps reapplying the hover image, so after MouseDown the pressed image gives way
    ''' to hover as soon as the mouse moves.
    ''' </summary>
    Private Sub picCancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseMove

        picCancel.Image = picCancelHover.Image

    End Sub

    ''' <summary>
    ''' Next through the picture runs the same validation as the button, and only while btnNext is
    ''' enabled.
    ''' </summary>
    Private Sub picNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNext.Click
        If btnNext.Enabled = True Then
            btnNext_Click(sender, e)
        End If
    End Sub

    Private Sub picNext_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseDown

        picNext.Image = picNextClick.Image

    End Sub

    Private Sub picNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNext.MouseLeave

        picNext.Image = picNextNormal.Image

    End Sub

    Private Sub picNext_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseUp

        picNext.Image = picNextNormal.Image

    End Sub

    Private Sub picNext_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseMove

        picNext.Image = picNextHover.Image

    End Sub

    ''' <summary>
    ''' Forwards to btnBack_Click only while btnBack is enabled.
    ''' </summary>
    Private Sub picBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBack.Click
        If btnBack.Enabled = True Then
            btnBack_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Forwards only while btnFinish is enabled, which Load turns off.
    ''' </summary>
    Private Sub picFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFinish.Click
        If btnFinish.Enabled = True Then
            btnFinish_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the Finish picture's image and Enabled state in step with the button, so a disabled
    ''' button also blocks clicks on the picture.
    ''' </summary>
    Private Sub btnFinish_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.EnabledChanged
        If btnFinish.Enabled Then
            picFinish.Image = picFinishNormal.Image
        Else
            picFinish.Image = picFinishDisabled.Image
        End If
        picFinish.Enabled = btnFinish.Enabled
    End Sub

    ''' <summary>
    ''' Keeps picNext in step with btnNext, so every rule that disables Next also greys out and
    ''' blocks its picture.
    ''' </summary>
    Private Sub btnNext_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.EnabledChanged
        If btnNext.Enabled Then
            picNext.Image = picNextNormal.Image
        Else
            picNext.Image = picNextDisabled.Image
        End If
        picNext.Enabled = btnNext.Enabled
    End Sub

    ''' <summary>
    ''' Same syncing for the Back picture.
    ''' </summary>
    Private Sub btnBack_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.EnabledChanged
        If btnBack.Enabled Then
            picBack.Image = picBackNormal.Image
        Else
            picBack.Image = picBackDisabled.Image
        End If
        picBack.Enabled = btnBack.Enabled
    End Sub

    Private Sub picBack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseDown

        picBack.Image = picBackDown.Image

    End Sub

    Private Sub picBack_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseMove

        picBack.Image = picBackHover.Image

    End Sub

    Private Sub picBack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseUp

        picBack.Image = picBackNormal.Image

    End Sub

    Private Sub picBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBack.MouseLeave

        picBack.Image = picBackNormal.Image

    End Sub

    Private Sub picFinish_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseDown

        picFinish.Image = picFinishDown.Image
    End Sub

    Private Sub picFinish_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFinish.MouseLeave

        picFinish.Image = picFinishNormal.Image
    End Sub

    Private Sub picFinish_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseUp

        picFinish.Image = picFinishNormal.Image
    End Sub

    Private Sub picFinish_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseMove

        picFinish.Image = picFinishHover.Image
    End Sub

    ''' <summary>
    ''' Finish does nothing on this step.
    ''' </summary>
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click

    End Sub
End Class
