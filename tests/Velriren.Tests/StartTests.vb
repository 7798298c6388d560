Imports Velriren

Public Class StartTests

    <Fact>
    Public Sub StartSignsInWithTheSavedUserAndShowsAMessageSentToThemAsAnInboxRow()
        Dim user As String = NewUser("start")
        Dim other As String = NewUser("friend")
        SignIn(user)
        Config.UID = 0
        Send(other, user, GLServer.MessageTypeEnum.Email, "Welcome")

        Dim splash As New frmPleaseWait
        splash.Show()
        Dim main As frmMain = splash.MainForm
        main.tmrPoll.Interval = 300
        WaitFor(Function() main.pnlInbox.Controls.Count > 0)

        Dim row As CTLBO.BOCTL = CType(main.pnlInbox.Controls(0), CTLBO.BOCTL)
        Assert.Equal("Welcome", row.Subject)
        Assert.Equal(other, row.Sender)
        Assert.Equal(Server().AuthenticateUser(user, "pass" & user), Config.UID)
        splash.MainForm = Nothing ' closing the main window would end the test run's message loop
        main.Close()
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub ConfigurationReadsBackWhatWasSaved()
        SignIn(NewUser("config"))
        Config.RTL = True
        Config.ChatShowInSameLine = False
        Config.Save()
        Dim saved As String = Config.Username
        Config.Username = "someone else"
        Config.RTL = False
        Config.ChatShowInSameLine = True

        Assert.True(Config.Load())

        Assert.Equal(saved, Config.Username)
        Assert.True(Config.RTL)
        Assert.False(Config.ChatShowInSameLine)
        Assert.DoesNotContain(saved, IO.File.ReadAllText(Config.FileLocation))
    End Sub

    <Fact>
    Public Sub FormatTextKeepsLettersDigitsAndInnerSpaces()
        Assert.Equal("Bobs  PC2", formatText("  Bob's  PC#2! "))
        Assert.Equal("", formatText(Nothing))
    End Sub

    <Fact>
    Public Sub SendMessageToAnUnknownUserReturnsZeroWithTheServersReason()
        SignIn(NewUser("sender"))
        Dim reason As String = ""

        Dim id As Long = SendMessage(GLServer.MessageTypeEnum.Email, "nobodyhere", "Hi", New String() {"Body"}, New String() {""}, reason)

        Assert.Equal(0L, id)
        Assert.Contains("Unknown recipient nobodyhere", reason)
    End Sub
End Class
