Imports System.Web.Services.Protocols
Imports Velriren
Imports Velriren.GLServer

Public Class InboxTests

    Private Shared Function Rows(ByVal main As frmMain) As CTLBO.BOCTL()
        Return main.pnlInbox.Controls.Cast(Of CTLBO.BOCTL)().ToArray()
    End Function

    <Fact>
    Public Sub InboxShowsEMailVoiceAndInvitationRowsByDateOnceEachAndAClickSelectsOne()
        Dim user As String = NewUser("inbox")
        Dim other As String = NewUser("writer")
        Send(other, user, MessageTypeEnum.SvMS, "Voice message", "voice.wav")
        Send(other, user, MessageTypeEnum.Email, "Minutes")
        Send(other, user, MessageTypeEnum.Game, "NewGameInvitation:" & other & "~" & other & "pc~Noughts and Crosses~you")

        Dim main As frmMain = OpenInbox(user)
        Try
            WaitFor(Function() Rows(main).Length = 3)
            WaitFor(Function() Inbox(user).Length = 0)
            Dim seen As Date = Now.AddSeconds(1)
            WaitFor(Function() Now > seen)

            Assert.Equal(New String() {"Game", "SvMS", "EMail"}, Rows(main).Select(Function(row) row.ctlType).ToArray())
            Dim email As CTLBO.BOCTL = Rows(main)(2)
            Fire.Raise(email, "Click")
            Assert.Equal(New Boolean() {False, False, True}, Rows(main).Select(Function(row) row.IsSelected).ToArray())
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DeletingFromTheRowOrTheReadWindowRemovesTheMessageFromTheInboxAndTheServer()
        Dim user As String = NewUser("deleter")
        Dim other As String = NewUser("writer")
        Dim fromRow As Long = Send(other, user, MessageTypeEnum.Email, "Delete from the row")
        Dim fromReader As Long = Send(other, user, MessageTypeEnum.Email, "Delete when read")
        Dim main As frmMain = OpenInbox(user)
        Try
            WaitFor(Function() Rows(main).Length = 2)

            Fire.Raise(Fire.Member(Rows(main).Single(Function(row) row.ID = fromRow), "btnDelete"), "Click")
            Fire.Raise(Rows(main).Single(Function(row) row.ID = fromReader), "DoubleClick")
            Dim reader As frmRecMessage = Application.OpenForms.OfType(Of frmRecMessage)().Single()
            Assert.Equal("Delete when read", reader.Subject)
            Fire.Raise(reader.btnDelete, "Click")

            Assert.Empty(Rows(main))
            Assert.Throws(Of SoapException)(Sub() Server().GetFullMessage(user & "pc", fromRow))
            Assert.Throws(Of SoapException)(Sub() Server().GetFullMessage(user & "pc", fromReader))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnInstantMessageOpensAMessageWindowWithItsText()
        Dim user As String = NewUser("instant")
        Send(NewUser("writer"), user, MessageTypeEnum.IM, "Call me when you are back")
        Dim main As frmMain = OpenInbox(user)
        Try
            WaitFor(Function() Application.OpenForms.OfType(Of frmMessage)().Any())

            Dim message As frmMessage = Application.OpenForms.OfType(Of frmMessage)().Single()
            Assert.Equal("Call me when you are back", message.MessageText)
            message.Close()
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AboutOpensFromTheMainWindowAndShowsTheVersion()
        Dim main As frmMain = OpenInbox(NewUser("reader"))
        Try
            Dim shown As String = ""
            Using ui As New UiScript
                ui.OnOpen(Of frmAbout)(Sub(about)
                                           shown = about.lblContents.Text
                                           about.Close()
                                       End Sub)
                main.mnuAbout.PerformClick()
            End Using

            Assert.StartsWith("Velriren version " & Application.ProductVersion, shown)
        Finally
            main.Close()
        End Try
    End Sub
End Class
