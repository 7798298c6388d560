''' <summary>
''' Dialog that changes the user's password. Clicking OK, either the button or its picture, checks
''' the typed old password against Config.Password, requires a new password of at least four
''' characters that matches its confirmation, then asks the GLServer web service to update it. The
''' new password is stored in Config and saved only when the server reports success, so the local
''' and server copies change together. The picture buttons swap between normal, hover and pressed
''' images copied from other picture boxes.
''' </summary>
Public Class frmSetPW

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim toWrite As String
        ' The trimmed text is compared here and sent to the server below.
        If Me.txtoldPass.Text.Trim() <> Config.Password Then
            MsgBox("Your old password is incorrect", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' A four-character password such as "abcd" passes, and only lengths 0 to 3 are rejected.
        ' Unlike the old password, the new one is not trimmed.
        If txtPassword.Text.Length < 4 Then
            MsgBox("Your password must be longer then 4 charcters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If (txtConfirm.Text <> txtPassword.Text) Then
            MsgBox("The new password is not confirmed", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim GLServer As New GLServer.Messages

        ' If the proxy setting is blank or only whitespace, no proxy is assigned to the client.
        If (Config.Proxy.Trim <> "") Then
            Dim GLServerProxy As New System.Net.WebProxy(Config.Proxy)
            GLServer.Proxy = GLServerProxy
        End If
        GLServer.Timeout = 25000
        GLServer.Url = Config.GLServerURL
        ' Cleared before the call; whatever the server puts in it is shown as the reason when
        ' UpdateCode returns False.
        toWrite = ""
        Try
            If (GLServer.UpdateCode(Config.Username, Me.txtoldPass.Text.Trim(), Me.txtPassword.Text, toWrite)) Then
                MsgBox("Password changed", MsgBoxStyle.Information)
                ' Config is changed and saved only after the server accepts the change, so a
                ' rejected or failed call leaves the stored password untouched.
                Config.Password = Me.txtPassword.Text
                Config.Save()
                Me.Close()
            Else
                MsgBox("Could not change the password: " & toWrite, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            ' Timeouts and network errors land here, and the dialog stays open so the user can try
            ' again.
            MsgBox("Could not change the password: " & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub picOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.Click
        ' Reuses the button handler so both OK controls run the same checks.
        btnOK_Click(sender, e)
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        btnCancel_Click(sender, e)
    End Sub

    Private Sub picOK_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseMove
        ' MouseMove fires repeatedly and keeps reapplying the hover image, while MouseDown and
        ' MouseUp replace it during a press.
        picOK.Image = picOKHover.Image
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.MouseLeave
        picOK.Image = picOKNormal.Image
    End Sub

    Private Sub picOK_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseUp
        picOK.Image = picOKNormal.Image
    End Sub

    Private Sub picOK_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseDown
        picOK.Image = picOKDown.Image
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

    Private Sub frmSetPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Masking is set on each field's txt member, which is the text box that actually shows the
        ' typed characters.
        Me.txtConfirm.txt.PasswordChar = "*"
        Me.txtoldPass.txt.PasswordChar = "*"
        Me.txtPassword.txt.PasswordChar = "*"
    End Sub
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_QUERYENDSESSION Then
        End If
        MyBase.WndProc(m)
    End Sub
End Class
