Imports Velriren

Public Class OptionsTests

    <Fact>
    Public Sub OptionsShowAndSaveTheSettingsWhichComeBackOnTheNextStart()
        SignIn(NewUser("options"))
        Config.ChatPopWhenNewMSGArrive = True
        Config.RTL = False
        Config.AutoStartWithWindows = False

        Dim shown As String() = Nothing
        Using ui As New UiScript, chat As New frmMainChat
            ui.OnOpen(Of frmConfig)(Sub(options)
                                        shown = New String() {options.txtProxy.Text, options.txtDesc.Text}
                                        options.chkChatPopUp.Checked = False
                                        options.chkRTL.Checked = True
                                        options.chkAutoStart.Checked = True
                                        options.btnSave.PerformClick()
                                    End Sub)
            chat.Show()
            chat.mnuToolsOptions.PerformClick()
        End Using
        Assert.Equal(New String() {Config.Proxy, Config.DeviceDescription}, shown)
        Config.ChatPopWhenNewMSGArrive = True
        Config.RTL = False

        Assert.True(Config.Load())
        Assert.False(Config.ChatPopWhenNewMSGArrive)
        Assert.True(Config.RTL)
        Assert.True(Config.AutoStartWithWindows)
    End Sub

    <Fact>
    Public Sub ChangingThePasswordNeedsTheOldOneAndTheNextSignInNeedsTheNewOne()
        Dim user As String = NewUser("changer")
        SignIn(user)
        Using ui As New UiScript, options As New frmConfig
            ui.OnOpen(Of frmSetPW)(Sub(f)
                                       f.txtoldPass.Text = "not the password"
                                       f.txtPassword.Text = "newsecret"
                                       f.txtConfirm.Text = "newsecret"
                                       f.btnOK.PerformClick()
                                       f.txtoldPass.Text = "pass" & user
                                       f.btnOK.PerformClick()
                                   End Sub)
            options.Show()
            Fire.Raise(options.picChange, "Click")

            Assert.Equal(New String() {"Your old password is incorrect", "Password changed"}, ui.Messages.ToArray())
            Assert.Equal("newsecret", options.txtPW.Text)
        End Using

        Assert.Equal(0L, Server().AuthenticateUser(user, "pass" & user))
        Assert.True(Server().AuthenticateUser(user, "newsecret") > 0)
        Config.Password = Nothing
        Assert.True(Config.Load())
        Assert.Equal("newsecret", Config.Password)
    End Sub
End Class
