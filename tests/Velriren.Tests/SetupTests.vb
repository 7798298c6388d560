Imports Velriren

Public Class SetupTests

    ''' <summary>
    ''' Types into a wizard page as a user does: the text, then the key-up that enables Next.
    ''' </summary>
    Private Shared Sub Type(ByVal box As RoundTextBox.RoundTextBox, ByVal text As String)
        box.Text = text
        Fire.Raise(box.txt, "KeyUp", New KeyEventArgs(Keys.A))
    End Sub

    ''' <summary>
    ''' Runs the first-start path, Config.Load with no configuration file, through the wizard's
    ''' pages as the script fills them; returns what Load returned. As in frmMain's Load, the
    ''' configuration's folder exists first.
    ''' </summary>
    Private Shared Function RunWizard(ByVal ui As UiScript, ByVal page2 As Action(Of frmWiz2)) As Boolean
        Config.DeleteConfigFile()
        MakeConfigFolder()
        Config.Username = Nothing
        Config.Password = Nothing
        Config.DeviceDescription = Nothing
        ui.OnOpen(Of frmWiz1)(Sub(f) f.btnNext.PerformClick())
        ui.OnOpen(Of frmWiz2)(page2)
        Return Config.Load()
    End Function

    ''' <summary>
    ''' Page 2 as an existing user fills it: signs in instead of registering.
    ''' </summary>
    Private Shared Function SignInPage(ByVal name As String) As Action(Of frmWiz2)
        Return Sub(f)
                   f.chkNewUser.Checked = False
                   Type(f.txtUsername, name)
                   Type(f.txtPW, "pass" & name)
                   f.btnNext.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub WizardRegistersANewUserAndDeviceAndTheNextStartReadsTheSavedConfiguration()
        Dim name As String = FreshName("wizard")
        Using ui As New UiScript
            ui.OnOpen(Of frmWiz3)(Sub(f) f.btnFinish.PerformClick())
            Assert.True(RunWizard(ui, Sub(f)
                                          Type(f.txtUsername, " " & name & "! ")
                                          f.txtFirstName.Text = "Wendy"
                                          f.txtLastName.Text = "Wizard"
                                          f.txtDeviceName.Text = "home pc"
                                          f.cmbDeviceType.cmb.SelectedIndex = 0
                                          Type(f.txtPW, "secret")
                                          f.btnNext.PerformClick()
                                      End Sub))
            Assert.Empty(ui.Messages)
        End Using
        Config.Username = Nothing
        Config.DeviceDescription = Nothing

        Assert.True(Config.Load())

        Assert.Equal(name, Config.Username)
        Assert.Equal("home pc", Config.DeviceDescription)
        Assert.True(Server().AuthenticateUser(name, "secret") > 0)
        Assert.Equal("home pc", Server().GetAllDevices(name).Tables(0).Rows(0)("DeviceName"))
    End Sub

    <Fact>
    Public Sub WizardSignsInAnExistingUserWhoPicksAnExistingDevice()
        Dim name As String = NewUser("existing")
        Using ui As New UiScript
            ui.OnOpen(Of frmWiz3)(Sub(f)
                                      f.cmbDeviceName.cmb.SelectedIndex = 0
                                      f.btnFinish.PerformClick()
                                  End Sub)
            Assert.True(RunWizard(ui, SignInPage(name)))
        End Using
        Config.DeviceDescription = Nothing

        Assert.True(Config.Load())

        Assert.Equal(name, Config.Username)
        Assert.Equal(name & "pc", Config.DeviceDescription)
    End Sub

    <Fact>
    Public Sub WizardRegistersANewComputerOfNoChosenTypeOnceTheServerAnswersAndStaysOpenUntilThen()
        Dim name As String = NewUser("newdevice")
        Dim afterFailure As DialogResult
        Try
            Using ui As New UiScript
                ui.OnOpen(Of frmWiz3)(Sub(f)
                                          f.txtDeviceName.Text = "den"
                                          Config.Proxy = Unreachable
                                          f.btnFinish.PerformClick()
                                          afterFailure = f.DialogResult
                                          Config.Proxy = ""
                                          f.btnFinish.PerformClick()
                                      End Sub)
                Assert.True(RunWizard(ui, SignInPage(name)))

                Assert.Equal("Unable to get the devices list", ui.Messages.Single())
            End Using
        Finally
            Config.Proxy = ""
        End Try
        Assert.Equal(DialogResult.None, afterFailure)
        Assert.Equal("den", Config.DeviceDescription)
        Assert.Contains("den", Server().GetAllDevices(name).Tables(0).Rows.Cast(Of DataRow)().Select(Function(row) CStr(row("DeviceName"))))
    End Sub

    <Fact>
    Public Sub WizardRefusesShortNamesTakenNamesAndWrongPasswords()
        Dim taken As String = NewUser("taken")
        Using ui As New UiScript
            Assert.False(RunWizard(ui, Sub(f)
                                           Type(f.txtUsername, "abc!")
                                           Type(f.txtPW, "secret")
                                           f.btnNext.PerformClick()
                                           Type(f.txtUsername, taken)
                                           f.txtFirstName.Text = "Tom"
                                           f.txtLastName.Text = "Taken"
                                           f.txtDeviceName.Text = "other pc"
                                           f.cmbDeviceType.cmb.SelectedIndex = 1
                                           f.btnNext.PerformClick()
                                           f.chkNewUser.Checked = False
                                           f.btnNext.PerformClick()
                                           f.btnCancel.PerformClick()
                                       End Sub))

            Assert.Equal(New String() {"The user name must be longet then 4 characters",
                                       "Unable to register this user name: The user name " & taken & " is taken",
                                       "The user or password are incorrect"}, ui.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub SignInWithTheSavedPasswordSetsTheUIDAndAWrongOneShowsItsMessage()
        Dim name As String = NewUser("signin")
        SignIn(name)
        Config.UID = 0
        Using signIn As New frmUserPW
            Assert.Equal(DialogResult.OK, signIn.ShowDialog())
        End Using
        Assert.Equal(Server().AuthenticateUser(name, "pass" & name), Config.UID)

        Config.Password = "wrongpass"
        Dim shown As String = ""
        Using ui As New UiScript, signIn As New frmUserPW
            ui.OnOpen(Of frmUserPW)(Sub(f)
                                        shown = f.lblError.Text
                                        f.btnCancel.PerformClick()
                                    End Sub)
            Assert.Equal(DialogResult.Cancel, signIn.ShowDialog())
        End Using
        Assert.Equal("Incorrect user or password", shown)
    End Sub

    ''' <summary>
    ''' A proxy on a port of this machine where nothing listens: the server is unreachable.
    ''' </summary>
    Private Const Unreachable As String = "http://127.0.0.1:9/"

    <Fact>
    Public Sub SignInTriesAgainWhileTheServerIsUnreachableAndTheTrayMenusExitEndsIt()
        SignIn(NewUser("offline"))
        Try
            Using ui As New UiScript, signIn As New frmUserPW
                Config.Proxy = Unreachable
                ui.OnOpen(Of frmUserPW)(Sub(f) Config.Proxy = "")
                Assert.Equal(DialogResult.OK, signIn.ShowDialog())
            End Using
        Finally
            Config.Proxy = ""
        End Try

        Config.Password = "wrongpass"
        Using ui As New UiScript, signIn As New frmUserPW
            ui.OnOpen(Of frmUserPW)(Sub(f) f.cntxtExit.PerformClick())
            Assert.Equal(DialogResult.Cancel, signIn.ShowDialog())
        End Using
    End Sub
End Class
