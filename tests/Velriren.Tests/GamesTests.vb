Imports Velriren
Imports Velriren.GLServer

Public Class GamesTests

    Private Const Game As String = "Noughts and Crosses"

    ''' <summary>
    ''' A game other than the installed one, as the last game played here.
    ''' </summary>
    Private Class OtherGame
        Inherits GameDSK.GameBO
        Public Overrides ReadOnly Property MaxNumberOfPlayes As Integer = 2
        Public Overrides ReadOnly Property MinNumberOfPlayes As Integer = 2
        Public Overrides ReadOnly Property Name As String = "Chess"
        Public Overrides ReadOnly Property GameDescription As String = ""
        Public Overrides ReadOnly Property SupportsTeams As Boolean = False
    End Class

    ''' <summary>
    ''' The games window's running game.
    ''' </summary>
    Private Shared ReadOnly ActiveGame As Reflection.PropertyInfo = GetType(frmGames).GetProperty("ActiveGame", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    Private Shared Function GamesFolder() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Velriren", "games")
    End Function

    <Fact>
    Public Sub WithNoGamesTheGamesWindowOffersTheDownloadWhichShowsItsPropertiesAndInstallsAGameThatCanBeUninstalled()
        Dim user As String = NewUser("installer")
        IO.Directory.CreateDirectory(GamesFolder())
        IO.File.Delete(IO.Path.Combine(GamesFolder(), "Noughts.dll"))
        ConfirmToDownloadGames = False
        Dim main As frmMain = OpenInbox(user)
        Dim properties As New List(Of String)
        Dim installed As String() = Nothing
        Try
            Using ui As New UiScript
                ui.Answer = DialogResult.Yes
                ui.OnOpen(Of frmInstallGames)(Sub(f)
                                                  f.lstGames.lst.SelectedIndex = f.lstGames.lst.Items.IndexOf(Game)
                                                  properties.AddRange(f.lstProp.lst.Items.Cast(Of String)())
                                                  Fire.Raise(f.picInstall, "Click")
                                              End Sub)
                main.mnuGames.PerformClick()
                Dim games As frmGames = Application.OpenForms.OfType(Of frmGames)().Single()
                installed = games.lstGames.lst.Items.Cast(Of String)().ToArray()
                Fire.Raise(games.picSend, "Click")
                ActiveGame.SetValue(games, New OtherGame)
                games.lstGames.lst.SelectedIndex = 0
                Fire.Raise(games.picUninstall, "Click")

                Assert.Equal(New String() {"There are no games installed. Would you like to download new games now?", Game & " is now ready to be played", "Delete " & Game & "?", Game & " has been removed"}, ui.Messages.ToArray())
            End Using
        Finally
            main.Close()
        End Try
        Assert.Contains("Minimum players: 2", properties)
        Assert.Contains("Game version: 1.0.0.0", properties)
        Assert.Equal(New String() {Game}, installed)
        Assert.Empty(CTLS.AvailableGames)
        Assert.False(IO.File.Exists(IO.Path.Combine(GamesFolder(), "Noughts.dll")))
    End Sub

    ''' <summary>
    ''' Puts the game add-in the build made into this user's games folder, as an install does.
    ''' </summary>
    Private Shared Sub InstallGame()
        IO.Directory.CreateDirectory(GamesFolder())
        IO.File.Copy(IO.Path.Combine(AppPath(), "..", "games", "Noughts.dll"), IO.Path.Combine(GamesFolder(), "Noughts.dll"), True)
    End Sub

    Private Shared Function Board(ByVal player As String) As Form
        Return Application.OpenForms.Cast(Of Form)().SingleOrDefault(Function(f) f.Text.StartsWith(Game & " - " & player))
    End Function

    Private Shared Function GameMessages(ByVal user As String) As String()
        Return Inbox(user).Select(Function(row) CStr(row("Subject"))).ToArray()
    End Function

    <Fact>
    Public Sub AnInvitedUserAcceptsTheGameStartsMovesGoBothWaysClosingTheBoardIsToldThenItIsUninstalled()
        Dim host As String = NewUser("host")
        Dim guest As String = NewUser("guest")
        InstallGame()
        Dim main As frmMain = OpenInbox(host)
        Try
            Using ui As New UiScript
                ui.Answer = DialogResult.Yes
                ui.PickContact(guest)
                main.mnuGames.PerformClick()
                Dim games As frmGames = Application.OpenForms.OfType(Of frmGames)().Single()
                games.lstGames.lst.SelectedIndex = games.lstGames.lst.Items.IndexOf(Game)
                Assert.Contains("Min players: 2", games.lstProp.lst.Items.Cast(Of String)())
                Fire.Raise(games.picContacts, "Click")
                Fire.Raise(games.picSend, "Click")
                Assert.Equal("NewGameInvitation:" & host & "~" & host & "pc~" & Game & "~you", GameMessages(guest).Single())

                Send(guest, host, MessageTypeEnum.Game, "invitationresult:accepted:" & guest & "pc")
                WaitFor(Function() Board(host) IsNot Nothing)
                Assert.Contains("StartingNewGame:" & Game & ":" & host & "pc:" & guest & "~" & guest & "pc~2;", GameMessages(guest))
                CType(Board(host).Controls(4), Button).PerformClick()
                Assert.Contains("4~" & guest & "pc~" & host & "pc~" & Game, GameMessages(guest))
                Send(guest, host, MessageTypeEnum.Game, "0~" & host & "pc~" & guest & "pc~" & Game)
                WaitFor(Function() Board(host).Controls(0).Text = "O")
                Board(host).Close()
                Assert.Contains("gameclosed~" & guest & "pc~" & host & "pc~" & Game, GameMessages(guest))

                games.cmGamesDeleteGame.PerformClick()
                Assert.Equal(New String() {"The game is running." & vbCrLf & "Would you like it to be uninstalled anyway?", Game & " has been removed"}, ui.Messages.ToArray())
            End Using
            Assert.Empty(CTLS.AvailableGames)
            Assert.False(IO.File.Exists(IO.Path.Combine(GamesFolder(), "Noughts.dll")))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnInvitationIsAcceptedOrDeclinedFromItsRowAndTheAcceptedGameStartsHere()
        Dim host As String = NewUser("host")
        Dim guest As String = NewUser("Guest")
        InstallGame()
        Dim main As frmMain = OpenInbox(guest)
        Try
            Send(host, guest, MessageTypeEnum.Game, "NewGameInvitation:" & host & "~" & host & "pc~" & Game & "~you")
            Send(host, guest, MessageTypeEnum.Game, "NewGameInvitation:" & host & "~" & host & "pc~" & Game & "~you")
            WaitFor(Function() main.pnlInbox.Controls.Count = 2)

            Fire.Raise(Fire.Member(main.pnlInbox.Controls(0), "picOK"), "Click")
            Fire.Raise(Fire.Member(main.pnlInbox.Controls(0), "picCancel"), "Click")

            Assert.Empty(main.pnlInbox.Controls)
            Assert.Equal(New String() {"invitationresult:accepted:" & guest & "pc", "invitationresult:declined"}, GameMessages(host))
            Send(host, guest, MessageTypeEnum.Game, "StartingNewGame:" & Game & ":" & host & "pc:" & guest & "~" & guest & "pc~2;")
            WaitFor(Function() Board(guest) IsNot Nothing)
            Dim started As GameDSK.GameBO = ActiveGame.GetValue(Fire.Member(main, "Games"))
            Assert.Equal(New String() {host}, started.Players.Cast(Of GameDSK.GameBO.Player)().Select(Function(p) p.Name).ToArray())
            CType(Board(guest).Controls(8), Button).PerformClick()
            Board(guest).Close()
            Assert.Contains("8~" & host & "pc~" & guest & "pc~" & Game, GameMessages(host))
            Assert.Contains("gameclosed~" & host & "pc~" & guest & "pc~" & Game, GameMessages(host))
            CTLS.ClearAll()
            Assert.Empty(CTLS.AvailableGames)
        Finally
            main.Close()
        End Try
    End Sub
End Class
