''' <summary>
''' The main window: the inbox. Its Load loads the configuration, signs in and starts polling the
''' messages server; each new message is shown by its type, as an inbox row here or in the chat,
''' games or message windows. It keeps the one chat window and the one games window.
''' </summary>
Public Class frmMain

    Public Event ShowProgress(ByVal text As String)

    Private WithEvents Fetcher As New clsFetcher
    Private WithEvents Games As frmGames
    Private Chat As frmMainChat
    ''' <summary>
    ''' The inbox rows, kept sorted by date (BOCTL.CompareTo), oldest first.
    ''' </summary>
    Private Rows As New ArrayList
    Private Polling As Boolean
    Private FullSize As Size
    Private _notificationIcon As NotifyIcon

    ''' <summary>
    ''' The tray icon, set by the splash; the chat window shows its balloons there.
    ''' </summary>
    Public Property NotificationIcon() As NotifyIcon
        Get
            Return _notificationIcon
        End Get
        Set(ByVal value As NotifyIcon)
            _notificationIcon = value
            If Chat IsNot Nothing Then Chat.NotificationIcon = value
        End Set
    End Property

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FullSize = Me.Size
        IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Velriren", "games"))
        RaiseEvent ShowProgress("Loading the configuration...")
        If Not Config.Load() Then
            Me.Close()
            Return
        End If
        RaiseEvent ShowProgress("Signing in...")
        Using signIn As New frmUserPW
            If signIn.ShowDialog() <> DialogResult.OK Then
                Me.Close()
                Return
            End If
        End Using
        RaiseEvent ShowProgress("Loading the games...")
        CTLS.RefreshGames()
        Chat = New frmMainChat
        Games = New frmGames
        RaiseEvent ShowProgress("Checking for messages...")
        tmrPoll.Enabled = True
        tmrPoll_Tick(Me, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The chat and games windows only hide when closed, which would stop the program from ending.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        tmrPoll.Enabled = False
        If Chat IsNot Nothing Then Chat.Dispose()
        If Games IsNot Nothing Then Games.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the window growing from a point to its full size, the mirror of the splash's
    ''' AnimateMinimizing.
    ''' </summary>
    Public Sub AnimateMaximizing()
        ' A minimised window would come back at a size set now, so it is restored at its own size.
        If Me.WindowState <> FormWindowState.Minimized Then Me.Size = New Size(10, 10)
        Me.WindowState = FormWindowState.Normal
        Me.Show()
        Do While Me.Width < FullSize.Width Or Me.Height < FullSize.Height
            Me.Size = New Size(Math.Min(Me.Width + 8, FullSize.Width), Math.Min(Me.Height + 6, FullSize.Height))
            Me.Refresh()
        Loop
        Me.Activate()
    End Sub

#Region "Polling"
    ''' <summary>
    ''' Asks the server for new messages off the UI thread, one poll at a time.
    ''' </summary>
    Private Sub tmrPoll_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        If Polling Then Exit Sub
        Polling = True
        Dim poll As New Threading.Thread(AddressOf Fetcher.Handshake)
        poll.IsBackground = True
        poll.Start()
    End Sub

    ''' <summary>
    ''' Runs on the poll thread: shows the messages on the UI thread, then reports their ids so the
    ''' server does not send them again.
    ''' </summary>
    Private Sub Fetcher_ResultsArrived(ByRef DS As DataSet) Handles Fetcher.ResultsArrived
        Me.Invoke(New Action(Of DataSet)(AddressOf ShowMessages), DS)
        Dim ids As Long() = DS.Tables(0).Rows.Cast(Of DataRow).Select(Function(row) CLng(row("ID"))).ToArray()
        MessagesServer().HeaderReport(ids, Config.DeviceDescription)
    End Sub

    Private Sub Fetcher_NoMessagesArrived() Handles Fetcher.NoMessagesArrived
        Polling = False
        ShowStatus("Signed in as " & Config.Username & " on " & Config.DeviceDescription)
    End Sub

    Private Sub Fetcher_CanNotConnect(ByVal messages As String) Handles Fetcher.CanNotConnect
        Polling = False
        ShowStatus("Unable to reach the server: " & messages)
    End Sub

    ''' <summary>
    ''' Shows the poll's outcome; a poll that ends after the window has closed shows nothing.
    ''' </summary>
    Private Sub ShowStatus(ByVal text As String)
        Try
            Me.BeginInvoke(New Action(Sub() lblStatus.Text = text))
        Catch ex As InvalidOperationException
        End Try
    End Sub

    ''' <summary>
    ''' Shows each new message by its type: e-mails, voice messages and game invitations as inbox
    ''' rows, other game data in the games window, chat lines in the chat window, instant messages
    ''' in a message window.
    ''' </summary>
    Private Sub ShowMessages(ByVal DS As DataSet)
        For Each DR As DataRow In DS.Tables(0).Rows
            Select Case CStr(DR("MessageType"))
                Case "Email"
                    AddRow(New ctlMail.ctlEMail, DR)
                Case "SvMS"
                    AddRow(New ctlSvMS.ctlSvMS, DR)
                Case "Game"
                    If CStr(DR("Subject")).StartsWith("NewGameInvitation:") Then
                        AddRow(New ctlGame.ctlGame, DR)
                    Else
                        Games.HandleNewGameData(DR("Subject"), DR("Sender"), DR("SentDate"), DR("ID"), DR("Advertisment"))
                    End If
                Case "Chat"
                    Chat.ShowNewData(DR("Sender"), DR("Subject"), DR("SentDate"))
                Case "IM"
                    Dim message As New frmMessage
                    message.MessageText = CStr(DR("Subject"))
                    message.Show()
            End Select
        Next
        Rows.Sort()
        pnlInbox.Controls.Clear()
        pnlInbox.Controls.AddRange(Rows.ToArray(GetType(Control)))
    End Sub
#End Region

#Region "Inbox rows"
    Private Sub AddRow(ByVal row As CTLBO.BOCTL, ByVal DR As DataRow)
        row.CreateHeader(DR)
        AddHandler row.onClick, AddressOf Row_Click
        AddHandler row.onDoubleClick, AddressOf Row_DoubleClick
        AddHandler row.Deleted, AddressOf Row_Deleted
        AddHandler row.GameAccepted, AddressOf Row_GameAccepted
        AddHandler row.GameDeclined, AddressOf Row_GameDeclined
        Rows.Add(row)
    End Sub

    Private Sub RemoveRow(ByVal ID As Long)
        For Each row As CTLBO.BOCTL In Rows.ToArray()
            If row.ID = ID Then
                Rows.Remove(row)
                pnlInbox.Controls.Remove(row)
            End If
        Next
    End Sub

    Private Sub Row_Click(ByRef sender As Object, ByVal ID As Long)
        For Each row As CTLBO.BOCTL In Rows
            row.IsSelected = row Is sender
        Next
    End Sub

    Private Sub Row_DoubleClick(ByRef sender As Object, ByVal ID As Long)
        If CType(sender, CTLBO.BOCTL).ctlType = "SvMS" Then
            PlayVoiceMessage(CType(sender, CTLBO.BOCTL).AdditionalData)
        Else
            ReadEMail(ID)
        End If
    End Sub

    Private Sub Row_Deleted(ByRef sender As Object, ByVal ID As Long)
        DeleteMessage(ID)
    End Sub

    Private Sub Row_GameAccepted(ByRef sender As Object, ByVal ID As Long)
        AnswerInvitation(CType(sender, CTLBO.BOCTL), "invitationresult:accepted:" & Config.DeviceDescription)
    End Sub

    Private Sub Row_GameDeclined(ByRef sender As Object, ByVal ID As Long)
        AnswerInvitation(CType(sender, CTLBO.BOCTL), "invitationresult:declined")
    End Sub

    Private Sub ReadEMail(ByVal ID As Long)
        Dim message As DataRow
        Try
            message = MessagesServer().GetFullMessage(Config.DeviceDescription, ID).Tables(0).Rows(0)
        Catch ex As Exception
            MsgBox("Unable to read the message: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        Dim reader As New frmRecMessage
        reader.Subject = CStr(message("Subject"))
        reader.Sender = CStr(message("Sender"))
        reader.SentOn = CStr(message("SentDate"))
        reader.Body = CStr(message("Body"))
        reader.AdditionalData = CStr(message("AdditionalData"))
        reader.MessageID = ID
        reader.ApplyAdd(CStr(message("Advertisment")))
        AddHandler reader.MessageDeleted, AddressOf DeleteMessage
        reader.Show()
    End Sub

    ''' <summary>
    ''' A voice message's row holds the server's name of its recording in AdditionalData.
    ''' </summary>
    Private Sub PlayVoiceMessage(ByVal fileId As String)
        Dim file As String = GetAttachment(fileId, fileId)
        If file = "" Then
            MsgBox("Unable to get the voice message", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Sound.PlayWav(file)
    End Sub

    Private Sub DeleteMessage(ByVal ID As Long)
        Try
            MessagesServer().DeleteMessage(ID)
        Catch ex As Exception
            MsgBox("Unable to delete the message: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        RemoveRow(ID)
    End Sub

    ''' <summary>
    ''' Sends the answer to the inviter, the first "~" field of the invitation
    ''' ("alice~pc1~game~players"), and takes the row out of the inbox.
    ''' </summary>
    Private Sub AnswerInvitation(ByVal row As CTLBO.BOCTL, ByVal answer As String)
        Dim inviter As String = row.Subject.Split("~"c)(0)
        Dim errorText As String = ""
        If SendMessage(GLServer.MessageTypeEnum.Game, inviter, answer, New String() {""}, New String() {""}, errorText) <= 0 Then
            MsgBox("Unable to answer " & inviter & ": " & errorText, MsgBoxStyle.Critical)
            Exit Sub
        End If
        RemoveRow(row.ID)
    End Sub

    Private Sub Games_ReportFullMessage(ByVal MSGID As Long) Handles Games.ReportFullMessage
        MessagesServer().MessagesReport(MSGID, Config.DeviceDescription)
    End Sub
#End Region

#Region "Menu"
    Private Sub mnuNewMessage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNewMessage.Click
        Dim message As New frmNewMessage
        message.Show()
    End Sub

    Private Sub mnuChat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChat.Click
        Chat.Show()
    End Sub

    Private Sub mnuVoiceMessage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVoiceMessage.Click
        Dim voice As New frmMvMS
        voice.Show()
    End Sub

    Private Sub mnuGames_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGames.Click
        Games.Show()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Using about As New frmAbout
            about.ShowDialog()
        End Using
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
#End Region
End Class
