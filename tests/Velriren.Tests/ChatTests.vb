Imports Velriren
Imports Velriren.GLServer

Public Class ChatTests

    <Fact>
    Public Sub AfterReadingAnEMailTwoUsersChatBothWaysWithTypingNoticesEnterToSendOptionsThatPersistAndTheArrivalSound()
        Dim user As String = NewUser("talker")
        Dim other As String = NewUser("listener")
        Dim main As frmMain = OpenInbox(user)
        Try
            main.NotificationIcon = New NotifyIcon
            Config.ChatShowInSameLine = True
            Config.ChatEnableSound = True

            Using ui As New UiScript
                ui.PickContact(other)
                Send(other, user, MessageTypeEnum.Email, "Read before the chat")
                WaitFor(Function() main.pnlInbox.Controls.Count = 1)
                Fire.Raise(main.pnlInbox.Controls(0), "DoubleClick")
                Application.OpenForms.OfType(Of frmRecMessage)().Single().Close()
                main.mnuChat.PerformClick()
                Dim chat As frmMainChat = Application.OpenForms.OfType(Of frmMainChat)().Single()
                Fire.Raise(chat.picContacts, "Click")
                Fire.Press(chat.txtMSGLog.txt, Keys.H, "h"c)
                Dim focusMoved As Boolean = chat.txtNewMSG.txt.Focused
                chat.txtNewMSG.Text = "Hi there"
                Fire.Raise(chat.txtNewMSG.txt, "KeyUp", New KeyEventArgs(Keys.I))
                WaitFor(Function() Inbox(other).Any(Function(row) CStr(row("Subject")) = "!!@@##@@!!@@##"))
                Fire.Press(chat.txtNewMSG.txt, Keys.Enter, ChrW(13))
                Dim leftInBox As String = chat.txtNewMSG.Text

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
                chat.mnuToolsShowWhenMessageArrive.PerformClick()
                Config.ChatPopWhenNewMSGArrive = False
                Assert.True(Config.Load())
                Assert.True(chat.mnuToolsShowWhenMessageArrive.Checked)
                Assert.True(Config.ChatPopWhenNewMSGArrive)
                Assert.False(Config.ChatAlwaysOnTop)
                Assert.True(focusMoved)
                Assert.Equal("", leftInBox)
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
