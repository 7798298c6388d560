Imports Velriren
Imports Velriren.GLServer

Public Class EMailTests

    Private Shared Function Attachment(ByVal name As String, ByVal text As String) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), FreshName("files"), name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.WriteAllText(path, text)
        Return path
    End Function

    <Fact>
    Public Sub EMailWithTwoAttachmentsReachesTheRecipientWithBothFiles()
        Dim writer As String = NewUser("writer")
        Dim reader As String = NewUser("reader")
        SignIn(writer)
        Using message As New frmNewMessage
            message.Show()
            message.txtTo.Text = reader & ";"
            message.txtSubject.Text = "Holiday plans"
            message.txtBody.Text = "Both files attached"
            message.AdditionalData = Attachment("plan.txt", "day one") & ";" & Attachment("map.txt", "north")
            Fire.Raise(message.picSend, "Click")
        End Using

        Dim received As DataRow = Server().GetFullMessage(reader & "pc", CLng(Inbox(reader).Single()("ID"))).Tables(0).Rows(0)
        Assert.Equal(writer, received("Sender"))
        Assert.Equal("Holiday plans", received("Subject"))
        Assert.Equal("Both files attached", received("Body"))
        Dim files As String() = CStr(received("AdditionalData")).Split(New Char() {"@"c}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(New String() {"plan.txt", "map.txt"}, files.Select(Function(f) f.Split(";"c)(0)).ToArray())
        Assert.Equal("north", System.Text.Encoding.UTF8.GetString(Server().DownLoadFile(files(1).Split(";"c)(1))))
    End Sub

    <Fact>
    Public Sub AnAttachmentThatCannotBeUploadedIsReportedAndNotClaimedByTheMessage()
        Dim reader As String = NewUser("reader")
        SignIn(NewUser("writer"))
        Dim gone As String = Attachment("gone.txt", "moved away")
        Using ui As New UiScript, message As New frmNewMessage
            message.Show()
            message.txtTo.Text = reader & ";"
            message.txtSubject.Text = "Notes"
            message.AdditionalData = gone & ";" & Attachment("kept.txt", "kept")
            IO.File.Delete(gone)
            Fire.Raise(message.picSend, "Click")

            Assert.StartsWith("Can not upload attachment: ", ui.Messages.Single())
        End Using
        Assert.StartsWith("kept.txt;", CStr(Inbox(reader).Single()("AdditionalData")))
    End Sub

    <Fact>
    Public Sub AMessageWithNeitherSubjectNorBodyIsNotSent()
        Dim reader As String = NewUser("reader")
        SignIn(NewUser("writer"))
        Using ui As New UiScript, message As New frmNewMessage
            message.Show()
            message.txtTo.Text = reader & ";"
            Fire.Raise(message.picSend, "Click")

            Assert.Equal("There is no subject nor body for this message" & vbCrLf & "Message can not be sent", ui.Messages.Single())
        End Using
        Assert.Empty(Inbox(reader))
    End Sub

    <Fact>
    Public Sub TheRecipientReadsSavesAnAttachmentOverAnOlderFileRepliesAndForwards()
        Dim writer As String = NewUser("writer")
        Dim reader As String = NewUser("reader")
        Dim third As String = NewUser("third")
        Dim fileId As String = Server().UploadFile(System.Text.Encoding.UTF8.GetBytes("agenda"), "agenda" & reader & ".txt")
        Dim id As Long = Server().SendMessage(MessageTypeEnum.Email, reader, "Meeting", writer, New String() {"See you at ten"}, New String() {"agenda.txt;" & fileId & "@"}, Now.AddDays(1), 1)
        Server().AttachFilesToMessage(New String() {fileId}, id, "")
        Dim main As frmMain = OpenInbox(reader)
        Try
            WaitFor(Function() main.pnlInbox.Controls.Count = 1)
            Dim saveAs As String = IO.Path.Combine(IO.Path.GetTempPath(), FreshName("saved") & ".txt")
            IO.File.WriteAllText(saveAs, "an older file")

            Using ui As New UiScript
                Fire.Raise(main.pnlInbox.Controls(0), "DoubleClick")
                Dim read As frmRecMessage = Application.OpenForms.OfType(Of frmRecMessage)().Single()
                Assert.Equal(New String() {"Meeting", writer, "See you at ten"}, New String() {read.Subject, read.Sender, read.Body})
                Assert.Equal("agenda", IO.File.ReadAllText(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Velriren", fileId)))
                ui.OnOpen("DialogForm", Sub(f)
                                            CType(UiScript.Field(read.SaveFileDialog1, "fileNameComboBox"), ComboBox).Text = saveAs
                                            CType(UiScript.Field(read.SaveFileDialog1, "openSaveButton"), Button).PerformClick()
                                        End Sub)
                read.lvFiles.lst.Items(0).Selected = True
                read.cmSaveSaveAs.PerformClick()
                ui.OnOpen(Of frmNewMessage)(Sub(reply)
                                                Assert.Equal(writer, reply.txtTo.Text)
                                                Fire.Raise(reply.picSend, "Click")
                                            End Sub)
                Fire.Raise(read.picReply, "Click")

                Fire.Raise(main.pnlInbox.Controls(0), "DoubleClick")
                Dim again As frmRecMessage = Application.OpenForms.OfType(Of frmRecMessage)().Single()
                ui.OnOpen(Of frmNewMessage)(Sub(forward)
                                                forward.txtTo.Text = third & ";"
                                                Fire.Raise(forward.picSend, "Click")
                                            End Sub)
                Fire.Raise(again.picFwd, "Click")
            End Using

            Assert.Equal("agenda", IO.File.ReadAllText(saveAs))
            Assert.Equal("Re: Meeting", Inbox(writer).Single()("Subject"))
            Assert.Equal("Fwd: Meeting", Inbox(third).Single()("Subject"))
        Finally
            main.Close()
        End Try
    End Sub
End Class
