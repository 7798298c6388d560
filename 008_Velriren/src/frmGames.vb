''' <summary>
''' Lists the installed games and runs the invitation handshake for multiplayer games through the
''' message server. The host picks a game and recipients, and SendGameRequest sends the invitations
''' and opens a pending form. HandleNewGameData receives the replies and calls StartGame once every
''' invitee has accepted; StartGame starts the host's copy as player 1 and sends each accepted
''' player a start message, which StartInvitationGame turns into that invitee's copy. While a game
''' runs, its events go out through SendGameMessage, and incoming game messages go back to
''' ActiveGame when their game name matches. StartGame reads the PendingForm that SendGameRequest
''' creates, so the invitation must come first.
''' </summary>
Public Class frmGames
    ''' <summary>
    ''' Handlers bound with Handles follow whatever instance this field holds. The AddHandler calls
    ''' in StartInvitationGame and StartGame attach to one instance only.
    ''' </summary>
    Private WithEvents ActiveGame As GameDSK.GameBO
    ''' <summary>
    ''' Holds the invitation being waited on: created by SendGameRequest, cleared when an invitation
    ''' fails, and read by HandleNewGameData, StartGame and SendGameCancelation; its ForceCancel and
    ''' ForceStart events let the user end the wait early.
    ''' </summary>
    Private WithEvents PendingForm As frmGamePending


    ''' <summary>
    ''' Raised with the incoming message's id once HandleNewGameData has dealt with it; it is not
    ''' raised when the handler throws.
    ''' </summary>
    Public Event ReportFullMessage(ByVal MSGID As Long)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Bound to ActiveGame.TerminateGame; broadcasts "gameclosed" through the one-argument
    ''' SendGameMessage to every other player in the game.
    ''' </summary>
    Private Sub GameFormClosed()
        SendGameMessage("gameclosed")
    End Sub
    ''' <summary>
    ''' Bound to ActiveGame.AcceptGameRequest; broadcasts "gamestarted" to every other player, in
    ''' the same way as GameFormClosed.
    ''' </summary>
    Private Sub GameFormOpened()
        SendGameMessage("gamestarted")
    End Sub

    Private Sub btnUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Also rerun by RefreshGamesList after the list has been cleared. Once ConfirmToDownloadGames
    ''' is True, the offer to download games is not shown again.
    ''' </summary>
    Private Sub frmGames_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Errors from enumerating the game list are swallowed, so the form still opens with
            ' whatever names were added before the failure.
            For Each ctl As CTLsHandler.CTLType In CTLS.AvailableGames
                lstGames.lst.Items.Add(ctl.Name)
            Next
        Catch ex As Exception
        End Try
        lstGames.lst.ContextMenu = cmGames
        picUninstall.Image = picUninstallDisabled.Image
        If Not ConfirmToDownloadGames Then
            If lstGames.lst.Items.Count = 0 Then
                If MessageBox.Show("There are no games installed. Would you like to download new games now?", "Velriren", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ShowNewGamesWindows()
                End If
            End If
            ConfirmToDownloadGames = True
        End If
        tmrChangeColor.Enabled = True
    End Sub

    ''' <summary>
    ''' Hides this form while the install dialog is modal, then repopulates the list so that newly
    ''' installed games appear.
    ''' </summary>
    Private Sub ShowNewGamesWindows()
        With New frmInstallGames
            Me.Hide()
            .ShowDialog()
            .Dispose()
            Me.Show()
            RefreshGamesList()
        End With
    End Sub
    ''' <summary>
    ''' Deletes every invitation message already queued on the server for the pending players.
    ''' </summary>
    Private Sub GameCanceled() Handles PendingForm.ForceCancel
        SendGameCancelation()
    End Sub
    ''' <summary>
    ''' Starts with whoever has accepted so far; StartGame skips players who are not in the Accepted
    ''' state.
    ''' </summary>
    Private Sub GameForcedStart() Handles PendingForm.ForceStart
        StartGame()
    End Sub
    ''' <summary>
    ''' Dispatches one incoming game message by its prefix: invitation replies, start notices from a
    ''' host, terminate requests, and otherwise in-game traffic. Any exception is swallowed, and
    ''' ReportFullMessage is then not raised.
    ''' </summary>
    Public Sub HandleNewGameData(ByVal args As String, ByVal Sender As String, ByVal DateAndTime As Date, ByVal MessageID As String, ByVal AddName As String)
        Try
            If args.ToLower.Trim.StartsWith("invitationresult") Then
                If PendingForm IsNot Nothing Then
                    ' Reply text is "invitationresult:<answer>:<device>"; any answer other than
                    ' "accepted" marks the sender declined, and only an acceptance records the
                    ' device field.
                    If args.Split(":")(1).ToLower.Trim = "accepted" Then
                        For Each ps As frmGamePending.PlayerState In PendingForm.players
                            ' Sender names match case-insensitively, and only the first matching
                            ' entry is updated.
                            If ps.Name.ToLower = Sender.ToLower Then
                                ps.State = frmGamePending.PlayerState.StateEnum.Accepted
                                ps.UsedDevice = args.Split(":")(2)
                                Exit For
                            End If
                        Next
                    Else
                        For Each ps As frmGamePending.PlayerState In PendingForm.players
                            If ps.Name.ToLower = Sender.ToLower Then
                                ps.State = frmGamePending.PlayerState.StateEnum.Declined
                                Exit For
                            End If
                        Next
                    End If
                    ' Despite its name, this flag becomes True when any player is still Waiting or
                    ' has Declined. The game therefore starts only when every listed player has
                    ' Accepted; one decline means StartGame must come from ForceStart.
                    Dim AllResponded As Boolean = False
                    For Each ps As frmGamePending.PlayerState In PendingForm.players
                        If ps.State = frmGamePending.PlayerState.StateEnum.Waiting Or ps.State = frmGamePending.PlayerState.StateEnum.Declined Then
                            AllResponded = True
                            Exit For
                        End If
                    Next
                    PendingForm.ShowPlayersState()
                    If Not AllResponded Then
                        StartGame()
                    End If
                End If
                RaiseEvent ReportFullMessage(MessageID)
            ElseIf args.ToLower.Trim.StartsWith("startingnewgame") Then
                ' Start notices read "startingnewgame:<game>:<host device>:<players>"; the player
                ' field keeps its own ';' and '~' separators because it contains no ':'.
                StartInvitationGame(args.Split(":")(1), Sender, args.Split(":")(2), args.Split(":")(3))
                RaiseEvent ReportFullMessage(MessageID)
            ElseIf args.StartsWith("terminate") Then
                ' Only the device whose description equals the rest of the text, compared
                ' case-insensitively, ends its game. If no game is active, the throw is caught
                ' here and the message is still reported.
                If args.Replace("terminate:", "").ToLower = Config.DeviceDescription.ToLower Then
                    Try
                        ActiveGame.Terminate()
                        ActiveGame = Nothing
                    Catch ex As Exception
                    End Try
                End If
                RaiseEvent ReportFullMessage(MessageID)
            Else
                If ActiveGame IsNot Nothing Then
                    ' Game traffic is "msg~device~senderDevice~gameName" as built by
                    ' SendGameMessage, so field 3 is the game name. The game text must carry no
                    ' '~' of its own; a message with fewer than four fields throws and goes
                    ' unreported.
                    If args.Split("~"c)(3).ToLower.Trim = ActiveGame.Name.ToLower.Trim Then
                        ActiveGame.NotificationArrived(args, Sender)
                    End If
                End If
                RaiseEvent ReportFullMessage(MessageID)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the invitee's copy of a game from a host's start notice. If the game is not
    ''' installed, the user is told and nothing is set up, but ActiveGame is left Nothing.
    ''' </summary>
    Private Sub StartInvitationGame(ByVal gameName As String, ByVal invitorName As String, ByVal invitorDevice As String, ByVal Players As String)
        ActiveGame = CTLS.GetGame(gameName)
        If ActiveGame Is Nothing Then
            MsgBox("The game " & gameName & " is not installed on this device", MsgBoxStyle.Information)
            Exit Sub
        End If
        ActiveGame.LocalPlayer.Name = Config.Username
        ActiveGame.LocalPlayer.UsedDevice = Config.DeviceDescription
        AddHandler ActiveGame.TerminateGame, AddressOf GameFormClosed
        AddHandler ActiveGame.AcceptGameRequest, AddressOf GameFormOpened
        Dim p As New GameDSK.GameBO.Player
        With p
            .Name = invitorName
            .UsedDevice = invitorDevice
        End With
        ' The host is added first from the notice's own fields, because the host does not appear
        ' in the player list that StartGame sends.
        ActiveGame.Players.Add(p)
        ActiveGame.InvitorName = invitorName
        ActiveGame.InvitorDevice = invitorDevice
        Dim ord As String = ""
        ' Each entry is "name~device~order". Every entry except the local user becomes a player,
        ' and the local user's entry supplies this copy's order.
        For Each s As String In Players.Split(";"c)
            If Not s Is Nothing And s.Trim <> "" Then
                If s.Split("~"c)(0).ToLower.Trim <> Config.Username.ToLower.Trim Then
                    Dim pl As New GameDSK.GameBO.Player
                    With pl
                        .Name = s.Split("~"c)(0)
                        .UsedDevice = s.Split("~"c)(1)
                    End With
                    ActiveGame.Players.Add(pl)
                Else
                    ord = s.Split("~"c)(2)
                End If
            End If
        Next
        ' Falls back to the entry count when the local user is not listed. For
        ' "ann~pc~2;bob~pc~3;", Split gives three parts including the trailing empty one, so ord
        ' becomes "3".
        If ord.Trim = "" Then
            ord = Players.Split(";"c).Length
        End If
        ActiveGame.Execute(ord)
    End Sub
    ''' <summary>
    ''' Starts the host's copy of the game named by the current list selection, not by anything the
    ''' invitation stored, then sends each accepted player the notice that StartInvitationGame
    ''' parses.
    ''' </summary>
    Private Sub StartGame()
        ActiveGame = CTLS.GetGame(lstGames.lst.Items(lstGames.lst.SelectedIndex))
        ActiveGame.LocalPlayer.Name = Config.Username
        ActiveGame.LocalPlayer.UsedDevice = Config.DeviceDescription
        AddHandler ActiveGame.TerminateGame, AddressOf GameFormClosed
        AddHandler ActiveGame.AcceptGameRequest, AddressOf GameFormOpened
        Dim sPlayers As String = ""
        ' Order numbers for invitees begin at 2 because the host runs as order 1 (see Execute("1")
        ' below).
        Dim i As Integer = 2
        For Each p As frmGamePending.PlayerState In PendingForm.players
            If p.State = frmGamePending.PlayerState.StateEnum.Accepted Then
                Dim pl As New GameDSK.GameBO.Player
                pl.Name = p.Name
                pl.UsedDevice = p.UsedDevice
                ActiveGame.Players.Add(pl)
                ' Each accepted player adds "name~device~order;". For example, ann then bob gives
                ' "ann~pc~2;bob~pc~3;".
                sPlayers &= pl.Name & "~" & pl.UsedDevice & "~" & i & ";"
                i += 1
            End If
        Next p
        ActiveGame.InvitorDevice = Config.DeviceDescription
        ActiveGame.InvitorName = Config.Username
        ActiveGame.Execute("1")
        Dim aHeadersOut(1) As String
        Dim aParmsOut(1) As String
        aParmsOut(0) = ""
        Dim Message As String = ""
        aHeadersOut(0) = ""
        aParmsOut(0) = ""
        For Each p As frmGamePending.PlayerState In PendingForm.players
            If p.State = frmGamePending.PlayerState.StateEnum.Accepted Then
                ' Field 2 carries the invitor's device, which the invitee sends its game traffic
                ' to. Delivery is tried to the recipient's device first, then to the user without a
                ' device; a double failure is only reported and the loop continues.
                If SendMessageToDevice(GLServer.MessageTypeEnum.Game, p.Name, p.UsedDevice, "StartingNewGame:" & ActiveGame.Name & ":" & Config.DeviceDescription & ":" & sPlayers, aHeadersOut, aParmsOut, Message) <= 0 Then
                    If SendMessage(GLServer.MessageTypeEnum.Game, p.Name, "StartingNewGame:" & ActiveGame.Name & ":" & Config.DeviceDescription & ":" & sPlayers, aHeadersOut, aParmsOut, Message) <= 0 Then
                        MsgBox("unable to start the game on " & p.Name & "'s " & p.UsedDevice, MsgBoxStyle.Information)
                    End If
                End If
            End If
        Next p
        ' Closing the pending form ends the wait. PendingForm still refers to it afterwards.
        PendingForm.Close()
    End Sub
    ''' <summary>
    ''' Returns False when nothing is selected or any single invitation fails; on success the
    ''' pending form is shown non-modally and True is returned.
    ''' </summary>
    Private Function SendGameRequest() As Boolean
        Try
            ' With no selection, indexing SelectedItems throws; the catch turns this into a False
            ' return.
            If lstGames.lst.SelectedItems(0) Is Nothing Then
                Exit Function
            End If
        Catch ex As Exception
            Exit Function
        End Try
        Dim aHeadersOut(0) As String
        Dim aParmsOut(0) As String
        aHeadersOut(0) = ""
        aParmsOut(0) = ""
        PendingForm = New frmGamePending
        For Each p As String In txtTo.Text.Split(";"c)
            If p.Trim <> "" Then
                Dim pl As New frmGamePending.PlayerState
                pl.Name = p.Replace(";", "")
                pl.State = frmGamePending.PlayerState.StateEnum.Waiting
                Dim sMessage As String
                ' The invitation is "NewGameInvitation:user~device~game~list", where list names
                ' the recipient as "you". The id the server returns is kept so that the message
                ' can be deleted later.
                pl.GameMessageID = SendMessage(GLServer.MessageTypeEnum.Game, p, "NewGameInvitation:" & Config.Username & "~" & Config.DeviceDescription & "~" & lstGames.lst.Items(lstGames.lst.SelectedIndex) & "~" & PlayersList(txtTo.Text, p.Replace(";", "")), aHeadersOut, aParmsOut, sMessage)
                If pl.GameMessageID <= 0 Then

                    Dim MS As New GLServer.Messages
                    MS.Timeout = 20000
                    If Config.Proxy.Trim <> "" Then
                        Dim objWebProxy As New System.Net.WebProxy(Config.Proxy)
                        MS.Proxy = objWebProxy
                    End If
                    MS.Url = Config.GLServerURL

                    ' Only players already added to the pending list are deleted here; the
                    ' recipient whose send just failed has not been added yet.
                    For Each ps As frmGamePending.PlayerState In PendingForm.players
                        MS.DeleteMessage(ps.GameMessageID)
                    Next
                    MsgBox("Unable to invite " & p & ": " & sMessage, MsgBoxStyle.Critical)
                    PendingForm = Nothing
                    Return False
                End If
                PendingForm.players.Add(pl)
            End If
        Next p
        Dim g As GameDSK.GameBO = CTLS.GetGame(lstGames.lst.Items(lstGames.lst.SelectedIndex))
        PendingForm.MinNumOfPlayer = g.MinNumberOfPlayes
        PendingForm.Show()

        Return True
    End Function
    ''' <summary>
    ''' Relays a game event meant for one player. The device argument is left empty, so the
    ''' receiver's field 1 is blank.
    ''' </summary>
    Private Sub TransmitGameMessage(ByVal msg As String, ByVal userName As String, ByVal sender As String) Handles ActiveGame.NotifyEventSpecificPlayer
        SendGameMessage(msg, userName)
    End Sub

    ''' <summary>
    ''' Relays a game event to every other player in the game.
    ''' </summary>
    Private Sub TransmitGameMessage(ByVal msg As String, ByVal sender As String) Handles ActiveGame.NotifyEventAllPlayers
        SendGameMessage(msg)
    End Sub
    ''' <summary>
    ''' Sends one player "msg~device~localDevice~gameName"; if the first send returns 0 or less, it
    ''' tries exactly once more before showing an error and returning False.
    ''' </summary>
    Private Function SendGameMessage(ByVal msg As String, ByVal player As String, Optional ByVal device As String = "") As Boolean
        Dim aHeadersOut(0) As String
        Dim aParmsOut(0) As String
        aHeadersOut(0) = ""
        aParmsOut(0) = ""
        Dim sMessage As String
        If SendMessage(GLServer.MessageTypeEnum.Game, player, msg & "~" & device & "~" & Config.DeviceDescription & "~" & ActiveGame.Name, aHeadersOut, aParmsOut, sMessage) <= 0 Then
            If SendMessage(GLServer.MessageTypeEnum.Game, player, msg & "~" & device & "~" & Config.DeviceDescription & "~" & ActiveGame.Name, aHeadersOut, aParmsOut, sMessage) <= 0 Then
                MsgBox("There is a problem contacting " & player & "." & vbCrLf & "Message: " & sMessage, MsgBoxStyle.Critical)
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Sends to each player of ActiveGame except the local user, matching trimmed names
    ''' case-insensitively, with one retry per player. The first player that fails twice stops the
    ''' loop, so later players get nothing.
    ''' </summary>
    Private Function SendGameMessage(ByVal msg As String) As Boolean
        Dim aHeadersOut(0) As String
        Dim aParmsOut(0) As String
        aHeadersOut(0) = ""
        aParmsOut(0) = ""
        Dim sMessage As String
        For Each p As GameDSK.GameBO.Player In ActiveGame.Players
            If p.Name.Trim.ToLower <> Config.Username.Trim.ToLower Then
                If SendMessage(GLServer.MessageTypeEnum.Game, p.Name, msg & "~" & p.UsedDevice & "~" & Config.DeviceDescription & "~" & ActiveGame.Name, aHeadersOut, aParmsOut, sMessage) <= 0 Then
                    If SendMessage(GLServer.MessageTypeEnum.Game, p.Name, msg & "~" & p.UsedDevice & "~" & Config.DeviceDescription & "~" & ActiveGame.Name, aHeadersOut, aParmsOut, sMessage) <= 0 Then
                        MsgBox("There is a problem contacting " & p.Name & "." & vbCrLf & "Message: " & sMessage, MsgBoxStyle.Critical)
                        Return False
                    End If
                End If
            End If
        Next p
        Return True
    End Function
    ''' <summary>
    ''' Always returns True; the result of each DeleteMessage call is not checked.
    ''' </summary>
    Private Function SendGameCancelation() As Boolean
        Dim MS As New GLServer.Messages
        MS.Timeout = 20000
        MS.Url = Config.GLServerURL
        If Config.Proxy.Trim <> "" Then
            Dim objWebProxy As New System.Net.WebProxy(Config.Proxy)
            MS.Proxy = objWebProxy
        End If
        For Each ps As frmGamePending.PlayerState In PendingForm.players
            MS.DeleteMessage(ps.GameMessageID)
        Next
        Return True
    End Function
    ''' <summary>
    ''' Builds the comma-separated player names shown in an invitation, with the recipient replaced
    ''' by "you". For example, ("ann;bob;", "bob") gives "ann, you".
    ''' </summary>
    Private Function PlayersList(ByVal txt As String, ByVal userAsU As String) As String
        Dim lst As String = ""
        For Each s As String In txt.Split(";"c)
            If s.Trim <> "" Then
                If s.ToLower.Trim = userAsU.ToLower.Trim Then
                    If lst.Trim = "" Then
                        lst = "you"
                    Else
                        lst &= ", you"
                    End If
                Else
                    If lst.Trim = "" Then
                        lst = s.Replace(";", "")
                    Else
                        lst &= ", " & s.Replace(";", "")
                    End If
                End If
            End If
        Next
        Return lst
    End Function
    ''' <summary>
    ''' Cancels every close and hides instead, so this form instance and its ActiveGame survive;
    ''' picCancel_Click therefore only hides it.
    ''' </summary>
    Private Sub frmGames_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub lstGames_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGames.SelectedIndexChanged
        If lstGames.lst.SelectedItems(0) Is Nothing Then
            cmGamesDeleteGame.Enabled = False
            picUninstall.Image = picUninstallDisabled.Image
            picUninstall.Enabled = False
            Exit Sub
        End If
        txtTo.Text = ""
        lstProp.lst.Items.Clear()
        ' Shows the selected game's limits and description, then enables uninstalling. A game that
        ' cannot be loaded leaves the property list empty and the uninstall controls as they were.
        Dim g As GameDSK.GameBO = CTLS.GetGame(lstGames.lst.Items(lstGames.lst.SelectedIndex))
        If g Is Nothing Then Exit Sub
        lstProp.lst.Items.Add("Max players: " & g.MaxNumberOfPlayes)
        lstProp.lst.Items.Add("Min players: " & g.MinNumberOfPlayes)
        lstProp.lst.Items.Add("team game supported: " & IIf(g.SupportsTeams, "Yes", "No"))
        lstProp.lst.Items.Add("Game description: " & g.GameDescription)
        picUninstall.Image = picUninstallNormal.Image
        picUninstall.Enabled = True
        cmGamesDeleteGame.Enabled = True
        g = Nothing
    End Sub
    Private Sub lnkGetMoreGames_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGetMoreGames.LinkClicked
        ShowNewGamesWindows()
    End Sub
    Private Sub RefreshGamesList()
        CTLS.RefreshGames()
        lstGames.lst.Items.Clear()
        frmGames_Load(Me, New System.EventArgs)
    End Sub
    Private Sub picContacts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picContacts.MouseDown
        picContacts.Image = picContactsDown.Image
    End Sub

    Private Sub picContacts_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picContacts.MouseUp
        picContacts.Image = picContactsNormal.Image
    End Sub
    Private Sub picContacts_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picContacts.MouseLeave
        picContacts.Image = picContactsNormal.Image
    End Sub
    Private Sub picContacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picContacts.Click
        Try
            If lstGames.lst.SelectedItems(0) Is Nothing Then
                MsgBox("Select a game", MsgBoxStyle.Information)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("please select a game", MsgBoxStyle.Information)
            Exit Sub
        End Try
        Dim g As GameDSK.GameBO = CTLS.GetGame(lstGames.lst.Items(lstGames.lst.SelectedIndex))
        ' Split(";").Length - 1 counts the separators, so "ann;bob;" counts 2 recipients. No more
        ' can be added once that count reaches the game's maximum.
        If g.MaxNumberOfPlayes <= txtTo.Text.Split(";"c).Length - 1 Then
            MsgBox("No more players can be added to this game", MsgBoxStyle.Information)
            Exit Sub
        End If
        With New frmUsers
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtTo.Text &= .SelectedUser
            End If
            .Dispose()
        End With
    End Sub
    Private Sub picSendNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSendNormal.Click
    End Sub
    Private Sub picSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSend.Click
        ' Runs UpdatePriority on its own thread on every click, before any of the checks below.
        Dim priorityThread As New System.Threading.Thread(AddressOf UpdatePriority)
        priorityThread.Start()
        If lstGames.lst.SelectedItem Is Nothing Then Exit Sub
        Dim g As GameDSK.GameBO = CTLS.GetGame(lstGames.lst.Items(lstGames.lst.SelectedIndex))
        ' The local player takes one seat, so at most Max - 1 recipients are allowed; with Max 4,
        ' "a;b;c;d;" counts 4 and is refused.
        If g.MaxNumberOfPlayes - 1 < txtTo.Text.Split(";"c).Length - 1 Then
            MsgBox("Too many players for this game" & vbNewLine & "Remove some and try again", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Likewise, at least Min - 1 recipients are required; with Min 2, an empty box counts 0
        ' and is refused.
        If g.MinNumberOfPlayes - 1 > txtTo.Text.Split(";"c).Length - 1 Then
            MsgBox("This game requires at least " & g.MinNumberOfPlayes & " players" & vbNewLine & "Add more and try again", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Any running game is terminated before a new invitation goes out, so only one game is
        ' active at a time.
        If ActiveGame IsNot Nothing Then
            ActiveGame.Terminate()
        End If
        If lstGames.lst.SelectedItem IsNot Nothing Then
            If txtTo.Text <> "" Then
                If SendGameRequest() Then
                    Me.Hide()
                End If
            End If
        End If
    End Sub
    Private Sub picSend_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSend.MouseDown
        picSend.Image = picSendDown.Image
    End Sub
    Private Sub picSend_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSend.MouseLeave
        picSend.Image = picSendNormal.Image
    End Sub
    Private Sub picSend_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSend.MouseUp
        picSend.Image = picSendNormal.Image
    End Sub
    Private Sub picSend_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSend.MouseMove
        picSend.Image = picSendHover.Image
    End Sub
    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Me.Close()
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
    Private Sub picAttach_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAttach.Click
    End Sub
    Private Sub picAttach_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAttach.MouseMove
        picAttach.Image = picAttachHover.Image
    End Sub
    Private Sub picAttach_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAttach.MouseUp
        picAttach.Image = picAttachNormal.Image
    End Sub
    Private Sub picAttach_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAttach.MouseLeave
        picAttach.Image = picAttachNormal.Image
    End Sub
    Private Sub picAttach_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAttach.MouseDown
        picAttach.Image = picAttachDown.Image
    End Sub
    Private Sub cmGamesDeleteGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmGamesDeleteGame.Click
        Try
            If lstGames.lst.SelectedItems(0) Is Nothing Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        ' Only the game that is running asks first; any other game is deleted as when none runs.
        If Not ActiveGame Is Nothing AndAlso ActiveGame.Name = lstGames.lst.Items(lstGames.lst.SelectedIndex) Then
            ' Repeats the condition already tested above, so it is always true here.
            If ActiveGame.Name = lstGames.lst.Items(lstGames.lst.SelectedIndex) Then
                If MsgBox("The game is running." & vbCrLf & "Would you like it to be uninstalled anyway?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                ActiveGame.Terminate()
                Try
                    If CTLS.DeleteGame(lstGames.lst.Items(lstGames.lst.SelectedIndex)) Then
                        MsgBox(lstGames.lst.Items(lstGames.lst.SelectedIndex) & " has been removed", MsgBoxStyle.Information)
                    End If
                Catch ex As Exception
                Finally
                    ' The list is rebuilt whether or not the delete succeeded or threw.
                    RefreshGamesList()
                End Try
                Exit Sub
            End If
        Else
            If MsgBox("Delete " & lstGames.lst.Items(lstGames.lst.SelectedIndex) & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Try
                    If CTLS.DeleteGame(lstGames.lst.Items(lstGames.lst.SelectedIndex)) Then
                        MsgBox(lstGames.lst.Items(lstGames.lst.SelectedIndex) & " has been removed", MsgBoxStyle.Information)
                    End If
                Catch ex As Exception
                Finally
                    RefreshGamesList()
                End Try
            End If
        End If
    End Sub
    Private Sub picUninstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUninstall.Click
        cmGamesDeleteGame_Click(sender, e)
    End Sub
    Private Sub picUninstall_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picUninstall.MouseDown
        picUninstall.Image = picUninstallDown.Image
    End Sub
    Private Sub picUninstall_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picUninstall.MouseMove
        picUninstall.Image = picUninstallHover.Image
    End Sub
    Private Sub picUninstall_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picUninstall.MouseUp
        picUninstall.Image = picUninstallNormal.Image
    End Sub
    Private Sub picUninstall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUninstall.MouseLeave
        picUninstall.Image = picUninstallNormal.Image
    End Sub
    ''' <summary>
    ''' Starts the selected game locally with two fixed players named in the code and an empty order
    ''' string; nothing is sent to the server.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ActiveGame = CTLS.GetGame(lstGames.lst.Items(lstGames.lst.SelectedIndex))
        If ActiveGame Is Nothing Then Exit Sub
        ActiveGame.LocalPlayer.Name = Config.Username
        ActiveGame.LocalPlayer.UsedDevice = Config.DeviceDescription
        AddHandler ActiveGame.TerminateGame, AddressOf GameFormClosed
        AddHandler ActiveGame.AcceptGameRequest, AddressOf GameFormOpened
        Dim p As New GameDSK.GameBO.Player
        With p
            .Name = "guest"
            .UsedDevice = "home"
        End With
        ActiveGame.Players.Add(p)
        Dim m As String = ""
        ActiveGame.InvitorName = "guest"
        ActiveGame.InvitorDevice = "inc"
        Dim pl As New GameDSK.GameBO.Player
        With pl
            .Name = "other"
            .UsedDevice = "device"
        End With
        ActiveGame.Players.Add(pl)
        ActiveGame.Execute(m)
    End Sub

    ''' <summary>
    ''' Static locals keep the colour between ticks. Starting from b = 100 with up False, the first
    ''' tick gives b 90; b then climbs to 250 and falls back to 90, over and over. r and g stay at
    ''' half of b (45 to 125), so the clamps below are never reached.
    ''' </summary>
    Private Sub tmrChangeColor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrChangeColor.Tick
        Static r As Integer = 50
        Static g As Integer = 50
        Static b As Integer = 100
        Static up As Boolean

        If b < 100 Then
            up = True
        End If
        If b > 240 Then
            up = False
        End If
        If up Then
            b += 10
            r += 5
            g += 5
        Else
            b -= 10
            r -= 5
            g -= 5
        End If

        If r < 10 Then r = 10
        If g < 10 Then g = 10
        If r > 250 Then r = 250
        If g > 250 Then g = 250

        lnkGetMoreGames.LinkColor = Color.FromArgb(r, g, b)
        lnkGetMoreGames.VisitedLinkColor = Color.FromArgb(r, g, b)
    End Sub
End Class
