''' <summary>
''' Lets the user view and edit the settings held in Config. On load, each text box and check box is
''' filled from a Config property. On save, every control's value is copied back and Config.Save is
''' called before the form closes. The description, username and password boxes are disabled, and
''' the password changes only through the frmSetPW dialog, after which the masked field is refreshed
''' from Config.Password. The picture boxes act as image buttons that swap among normal, hover and
''' pressed images, and their clicks route to the same handlers as the plain buttons.
''' </summary>
Public Class frmConfig

    Private Sub frmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDesc.Text = Config.DeviceDescription
        txtPW.Text = Config.Password
        txtUsername.Text = Config.Username
        txtProxy.Text = Config.Proxy
        chkChatEnableSound.Checked = Config.ChatEnableSound
        chkChatOnTop.Checked = Config.ChatAlwaysOnTop
        chkChatPopUp.Checked = Config.ChatPopWhenNewMSGArrive
        chkChatHeader.Checked = Config.ChatShowInSameLine
        chkRTL.Checked = Config.RTL
        txtPW.txt.PasswordChar = "*"

        ' Only the proxy box stays enabled for typing. The other three inner text boxes are
        ' disabled, so their loaded values reach Save unchanged unless the password dialog changes
        ' Config.Password.
        txtPW.txt.Enabled = False
        txtProxy.txt.Enabled = True
        txtDesc.txt.Enabled = False
        txtUsername.txt.Enabled = False

        chkAutoStart.Checked = Config.AutoStartWithWindows

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Every field is written back, including the disabled ones, so Save writes the loaded
        ' description and username again along with any edits. The assignments come before
        ' Config.Save so the saved state includes them.
        Config.DeviceDescription = txtDesc.Text
        Config.Password = txtPW.Text
        Config.Username = txtUsername.Text
        Config.Proxy = txtProxy.Text
        Config.ChatEnableSound = chkChatEnableSound.Checked
        Config.ChatAlwaysOnTop = chkChatOnTop.Checked
        Config.ChatPopWhenNewMSGArrive = chkChatPopUp.Checked
        Config.RTL = chkRTL.Checked
        Config.ChatShowInSameLine = chkChatHeader.Checked
        Config.AutoStartWithWindows = chkAutoStart.Checked

        Config.Save()

        Me.Close()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Cancel leaves the dialog open with its edits.
        If MsgBox("Close and discard changes?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            Me.Close()
        End If
    End Sub

    Private Sub picChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picChange.Click
        Dim td As New System.Threading.Thread(AddressOf UpdatePriority)
        ' The UpdatePriority thread is started and not joined, so it runs while the dialog is
        ' open.
        td.Start()
        Dim f As New frmSetPW
        f.ShowDialog()
        ' Disposed here: under Mono a dialog left to the finalizer crashes the program.
        f.Dispose()
        ' Reading Config.Password back after the dialog closes puts its current value into the
        ' masked field, so a later Save writes that value rather than the old text.
        txtPW.Text = Config.Password
    End Sub
    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        ' Goes through the same discard confirmation as the plain close button.
        btnClose_Click(sender, e)
    End Sub

    Private Sub picCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown
        ' Each image-button handler copies the image from a companion picture box: pressed on
        ' MouseDown, hover on MouseMove, and normal on MouseUp and MouseLeave.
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


    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click
        Dim td As New System.Threading.Thread(AddressOf UpdatePriority)
        td.Start()

        ' As with the change button, the thread is left running. The save then proceeds through
        ' btnSave_Click, which closes the form.
        btnSave_Click(sender, e)
    End Sub

    Private Sub picSave_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSave.MouseDown
        picSave.Image = picSaveDown.Image

    End Sub

    Private Sub picSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSave.MouseLeave
        picSave.Image = picSaveNormal.Image
    End Sub

    Private Sub picSave_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSave.MouseUp
        picSave.Image = picSaveNormal.Image

    End Sub

    Private Sub picChange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picChange.MouseDown
        picChange.Image = picChangeDown.Image

    End Sub

    Private Sub picChange_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picChange.MouseLeave
        picChange.Image = picChangeNormal.Image


    End Sub

    Private Sub picChange_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picChange.MouseUp
        picChange.Image = picChangeNormal.Image

    End Sub

    Private Sub picChange_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picChange.MouseMove
        picChange.Image = picChangeHover.Image

    End Sub

    Private Sub picSave_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSave.MouseMove
        picSave.Image = picSaveHover.Image

    End Sub

    Private Sub chkAutoStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoStart.Click
        ' Writing the click state and reading it straight back makes the box show whatever
        ' AutoStartWithWindows holds after the assignment. The value is set in Config immediately,
        ' even if the form is later closed with the discard option.
        Config.AutoStartWithWindows = chkAutoStart.Checked
        chkAutoStart.Checked = Config.AutoStartWithWindows
    End Sub
End Class
