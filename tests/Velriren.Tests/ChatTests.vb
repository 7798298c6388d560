Imports Velriren
Imports Velriren.GLServer

Public Class ChatTests

    <Fact>
    Public Sub TwoUsersChatBothWaysWithTypingNoticesOptionsThatPersistAndTheArrivalSound()
        Dim user As String = NewUser("talker")
        Dim other As String = NewUser("listener")
        Dim main As frmMain = OpenInbox(user)
        Try
            main.NotificationIcon = New NotifyIcon
            Config.ChatShowInSameLine = True
            Config.ChatEnableSound = True

            Using ui As New UiScript
                main.mnuChat.PerformClick()
                Dim chat As frmMainChat = Application.OpenForms.OfType(Of frmMainChat)().Single()
                chat.txtTo.Text = other & ";"
                chat.txtNewMSG.Text = "Hi there"
                Fire.Raise(chat.txtNewMSG.txt, "KeyUp", New KeyEventArgs(Keys.I))
                WaitFor(Function() Inbox(other).Any(Function(row) CStr(row("Subject")) = "!!@@##@@!!@@##"))
                Fire.Raise(chat.picSend, "Click")

                Send(other, user, MessageTypeEnum.Chat, "Hello back")
                Send(other, user, MessageTypeEnum.Chat, "!!@@##@@!!@@##")
                WaitFor(Function() chat.lblStatus.Text <> "")
                Dim typing As String = chat.lblStatus.Text
                chat.mnuToolsPlaySound.PerformClick()
                chat.mnuToolsAlwaysOnTop.PerformClick()
                Config.ChatEnableSound = True
                Config.ChatAlwaysOnTop = False

                Assert.True(Config.Load())
                Assert.False(Config.ChatEnableSound)
                Assert.True(Config.ChatAlwaysOnTop)
                Assert.Equal(other & " is typing...", typing)
                Assert.Contains(" " & other.ToUpper() & ") Hello back", chat.txtMSGLog.Text)
                Assert.Contains(" me) Hi there", chat.txtMSGLog.Text)
                Assert.Equal(New String() {"!!@@##@@!!@@##", "Hi there"}, Inbox(other).Select(Function(row) CStr(row("Subject"))).ToArray())
                Assert.Empty(ui.Messages)
            End Using
        Finally
            main.Close()
        End Try
    End Sub
End Class
