Imports Velriren
Imports Velriren.GLServer

Public Class VoiceTests

    <Fact>
    Public Sub AVoiceMessageIsRecordedSentAndPlayedFromTheRecipientsRow()
        Dim speaker As String = NewUser("speaker")
        Dim hearer As String = NewUser("hearer")
        Server().AddFriend(CInt(Server().AuthenticateUser(speaker, "pass" & speaker)), CInt(Server().AuthenticateUser(hearer, "pass" & hearer)))
        SignIn(speaker)
        Using ui As New UiScript
            ui.OnOpen(Of frmUsers)(Sub(f)
                                       f.lstUsers.SelectedIndex = 0
                                       f.btnOK.PerformClick()
                                   End Sub)
            Dim voice As New frmMvMS
            voice.Show()
            voice.Button1.PerformClick()
            Assert.True(voice.IsDisposed)
            Assert.Empty(ui.Messages)
        End Using
        Dim sent As DataRow = Inbox(hearer).Single()
        Assert.Equal(New String() {"SvMS", speaker}, New String() {CStr(sent("MessageType")), CStr(sent("Sender"))})

        Dim main As frmMain = OpenInbox(hearer)
        Try
            WaitFor(Function() main.pnlInbox.Controls.Count = 1)
            Fire.Raise(main.pnlInbox.Controls(0), "DoubleClick")

            Dim played As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Velriren", CStr(sent("AdditionalData")))
            Assert.Equal("RIFF", System.Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(played), 0, 4))
        Finally
            main.Close()
        End Try
    End Sub
End Class
