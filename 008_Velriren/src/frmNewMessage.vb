''' <summary>
''' Composes and sends a message: the user fills the recipient, subject and body boxes and picks
''' files into a list view, and the send handler checks these, uploads each file under a new server
''' name, sends one message per recipient through SendMessage, and then links the uploaded files to
''' each message. Attachments exist only as list view items whose text and first subitem hold the
''' local path, and the uploader, AdditionalData and the size checks all read them from there. When
''' a send is rejected, the files already uploaded are removed from the server and the form stays
''' open. The other handlers swap button images for pressed, hover and normal states, and the load
''' handler applies the right-to-left setting.
''' </summary>
Public Class frmNewMessage

    ''' <summary>
    ''' Holds one small icon per attachment added; images are only ever appended, so each new item's
    ''' image is the last one in the list.
    ''' </summary>
    Private ImageList As New System.Windows.Forms.ImageList

    Public Property Subject() As String
        Get
            ' Skips the 9 characters of the "Subject: " prefix the setter adds, so it throws if the
            ' subject text is shorter than that.
            Return txtSubject.Text.Substring(9)
        End Get
        Set(ByVal Value As String)
            ' The prefix stays in the text box itself, and the send handler passes
            ' txtSubject.Text, so the sent subject includes it.
            txtSubject.Text = "Subject: " & Value
        End Set
    End Property
    Public Property Recipient() As String
        Get
            Return txtTo.Text
        End Get
        Set(ByVal Value As String)
            txtTo.Text = Value
        End Set
    End Property
    Public Property Body() As String
        Get
            Return txtBody.Text
        End Get
        Set(ByVal Value As String)
            txtBody.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Serialises the attachment paths as a semicolon list, e.g. "C:\a.txt;C:\b.txt"; the setter
    ''' splits such a list back into items.
    ''' </summary>
    Public Property AdditionalData() As String
        Get
            Dim str As String = ""
            For Each itm As ListViewItem In lvFiles.lst.Items
                str = str & itm.Text & ";"
            Next
            ' Drops the separator after the last path; with no attachments the result is an empty
            ' string.
            Return str.TrimEnd(";")
        End Get
        Set(ByVal Value As String)
            Dim Part As String
            For Each Part In Value.Split(";")
                ' Empty parts, such as those from an empty value or from ";;", are ignored by
                ' AddAttachment's length check.
                AddAttachment(Part)
            Next
        End Set
    End Property
    Private Sub AddAttachment(ByVal Text As String)
        If Text.Length = 0 Then Exit Sub
        Dim itm As New ListViewItem
        itm.Text = Text
        itm.SubItems.Add(Text)

        ' The list is configured again on every add, so the first call sets its size, colour depth
        ' and transparent colour.
        ImageList.ImageSize = New Size() With {.Height = 16, .Width = 16}
        ImageList.TransparentColor = Color.Black
        ImageList.ColorDepth = ColorDepth.Depth32Bit
        ' Takes the text after the last dot as the extension for the icon lookup, e.g.
        ' "report.pdf" gives ".pdf"; a path with no dot passes "." plus the whole path.
        ImageList.Images.Add(clsIcon.GetDefaultIcon("." & itm.Text.Split(".")(itm.Text.Split(".").Length - 1), clsIcon.IconSize.SmallIcon, ""))
        lvFiles.lst.SmallImageList = ImageList
        itm.ImageIndex = ImageList.Images.Count - 1
        lvFiles.lst.Items.Add(itm)
        ' Switches the list to List view once it has an item, even though the load handler set
        ' Details.
        lvFiles.lst.View = View.List
    End Sub
    Private Function UploadAttachments(ByRef fileID() As String) As String
        Dim str As String
        Dim i As Integer

        ' Sizes the ID array to one slot per attachment, so slot i matches list item i; with no
        ' attachments it is empty.
        ReDim fileID(Me.lvFiles.lst.Items.Count - 1)

        For i = 0 To Me.lvFiles.lst.Items.Count - 1
            Dim up As New clsUploader
            Dim arr() As String = lvFiles.lst.Items(i).Text.Split(IO.Path.DirectorySeparatorChar)
            ' Machine name plus the current tick count plus the file name, e.g. "PC1" & ticks &
            ' "a.txt", so two machines or two sends give different server names.
            Dim NewName As String = System.Environment.MachineName & Now.Ticks & arr(arr.Length - 1)

            Try
                If up.Upload(lvFiles.lst.Items(i).SubItems(1).Text, NewName) Then
                    ' Builds "name;serverName@" for each uploaded file, e.g.
                    ' "a.txt;PC1<ticks>a.txt@". A failed upload adds nothing here and leaves
                    ' fileID(i) blank, so the message claims only the files that were uploaded.
                    str = str & arr(arr.Length - 1) & ";" & NewName & "@"
                    fileID(i) = NewName
                Else
                    MsgBox("Can not upload file " & lvFiles.lst.Items(i).Text, MsgBoxStyle.Critical)
                End If
            Catch ex As Exception
                MsgBox("Can not upload attachment: " & ex.Message, MsgBoxStyle.Critical)
            End Try

            up = Nothing
        Next
        Return str
    End Function
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        picSend_Click(sender, e)
    End Sub

    Private Sub lvFiles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete And Me.lvFiles.lst.SelectedItems.Count > 0 Then
            Me.lvFiles.lst.Items.Remove(Me.lvFiles.lst.SelectedItems.Item(0))
        End If
    End Sub

    Private Sub cmRemoveAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmRemoveAttachment.Click
        If Me.lvFiles.lst.SelectedItems.Count > 0 Then
            Me.lvFiles.lst.Items.Remove(Me.lvFiles.lst.SelectedItems.Item(0))
        End If
    End Sub

    Private Sub picContacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picContacts.Click
        Dim usr As New frmUsers
        If usr.ShowDialog() = DialogResult.OK Then
            ' No separator is inserted here, so the selected user is joined straight onto the
            ' trimmed text.
            txtTo.Text = txtTo.Text.Trim() & usr.SelectedUser.Trim()
        End If
        usr.Dispose()
    End Sub

    Private Sub picAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAttach.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim KB As Integer
            For Each fle As String In OpenFileDialog1.FileNames
                Dim file As New System.IO.FileInfo(fle)
                If file.Exists Then
                    ' This is floating division, so a file is refused only above 102400 bytes;
                    ' 100.5K is refused while exactly 100K passes.
                    If file.Length / 1024 > 100 Then
                        MsgBox("Unable to attach " & file.Name & vbCrLf & "This version of Velriren does not support attachments of more then 100K", MsgBoxStyle.Information)
                    Else
                        ' The running total is an Integer, so each file's size in K is rounded
                        ' when added, e.g. 50.6 becomes 51.
                        KB = KB + file.Length / 1024
                        If KB > 100 Then
                            MsgBox("You have succeedded the allowed size of attachments for this message", MsgBoxStyle.Information)
                            ' Files added before the limit was passed stay attached; only this
                            ' file and the rest of the selection are skipped.
                            Exit Sub
                        End If
                        AddAttachment(fle)
                    End If
                End If
            Next
        End If
        picAttach.Image = picAttachNormal.Image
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

    Private Sub picAttach_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAttach.MouseDown
        picAttach.Image = picAttachDown.Image
    End Sub
    Private Sub picAttach_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAttach.MouseLeave
        picAttach.Image = picAttachNormal.Image
    End Sub
    Private Sub picAttach_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAttach.MouseUp
        picAttach.Image = picAttachNormal.Image
    End Sub

    Private Sub picSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSend.Click
        ' The thread is started before the checks below, so it runs even when the send is
        ' abandoned.
        Dim thr As New System.Threading.Thread(AddressOf UpdatePriority)
        thr.Start()
        If txtTo.Text.Trim = "" Then
            ' With no recipient the contact picker opens instead, and the user has to press send
            ' again.
            picContacts_Click(sender, e)
            Exit Sub
        ElseIf txtSubject.Text.Trim() = "" And txtBody.Text.Trim = "" Then
            MsgBox("There is no subject nor body for this message" & vbCrLf & "Message can not be sent", MsgBoxStyle.Information)
            Exit Sub
        End If

        If lvFiles.lst.Items.Count > 0 Then
            ' Drops the last character of the trimmed list before counting, so "bob;" counts as
            ' one recipient while "bob;ann" becomes "bob;an" and counts as two.
            If txtTo.Text.Trim.Remove(txtTo.Text.Trim.Length - 1, 1).Split(";").Length > 1 Then
                MsgBox("This version of Velriren does not support sending attachments to more then one recipient", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' The message service takes arrays, so the body and the upload summary each go in as a
        ' one-element array.
        Dim BodyArr(0) As String
        BodyArr(0) = Body
        Dim FilesArr(0) As String
        Dim IDs() As String
        ' All files are uploaded once, before any recipient is sent to, and every recipient's
        ' message shares the same uploaded files.
        FilesArr(0) = UploadAttachments(IDs)

        ' Recipients are separated by semicolons; blank entries, such as after a trailing ";", are
        ' skipped.
        For Each Usr As String In txtTo.Text.Split(";")
            If Usr.Trim <> "" Then
                Dim errorText As String
                Dim ID As Long = SendMessage(Velriren.GLServer.MessageTypeEnum.Email, Usr, txtSubject.Text, BodyArr, FilesArr, errorText)
                ' A zero or negative ID means the send failed; recipients earlier in the loop have
                ' already been sent to.
                If ID <= 0 Then
                    MsgBox("Unable to send message to " & Usr & ": " & errorText, MsgBoxStyle.Critical)
                    ' Blank IDs mark files that did not upload, so only server names that exist
                    ' are deleted.
                    For Each sfle As String In IDs
                        If sfle <> "" Then DeleteFileFromServer(sfle)
                    Next
                    Exit Sub
                Else
                    ' Uses the message ID returned above to link the uploaded files to this
                    ' recipient's message.
                    AttachFilesToMessage(IDs, ID)
                End If
            End If
        Next
        Me.Close()
    End Sub

    Public Function DeleteFileFromServer(ByVal FileName As String)
        Dim gl As New Velriren.GLServer.Messages
        ' Each call builds its own service client; the proxy is only set when one is configured.
        gl.Timeout = 20000

        If Config.Proxy.Trim <> "" Then
            Dim prx As New System.Net.WebProxy(Config.Proxy)
            gl.Proxy = prx
        End If
        gl.Url = Config.GLServerURL

        Try
            gl.RemoveSavedFile(FileName)
        Catch ex As Exception
            ' A failed delete is reported to "Support" with the server file name as the body,
            ' instead of being shown to the user.
            SendMessage(GLServer.MessageTypeEnum.Email, "Support", "Unable to delete file from server", New String(1) {FileName, Nothing}, New String(1) {"", Nothing}, "")
        End Try
    End Function
    Public Function AttachFilesToMessage(ByVal Files() As String, ByVal MessageID As Long)
        Dim gl As New Velriren.GLServer.Messages
        gl.Timeout = 20000

        If Config.Proxy.Trim <> "" Then
            Dim prx As New System.Net.WebProxy(Config.Proxy)
            gl.Proxy = prx
        End If
        gl.Url = Config.GLServerURL
        Dim err As String = ""
        Try
            ' The wait cursor is put back in both the success path and the catch block.
            Me.Cursor = Cursors.WaitCursor
            gl.AttachFilesToMessage(Files, MessageID, err)
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to send the files: " & ex.Message, MsgBoxStyle.Critical)
            SendMessage(GLServer.MessageTypeEnum.Email, "Support", "Unable to delete file from server", Files, New String(1) {"", Nothing}, "")
        End Try
        ' The service can report a problem through err without throwing; that text is shown as
        ' information only.
        If err.Trim <> "" Then
            MsgBox(err, MsgBoxStyle.Information)
        End If
    End Function

    Private Sub picSend_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSend.MouseMove
        picSend.Image = picSendHover.Image
    End Sub

    Private Sub picSend_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSend.MouseDown
        picSend.Image = picSendDown.Image
    End Sub
    Private Sub picSend_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSend.MouseLeave
        picSend.Image = picSendNormal.Image
    End Sub

    Private Sub frmNewMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Config.RTL Then
            txtBody.txt.RightToLeft = RightToLeft.Yes
        Else
            txtBody.txt.RightToLeft = RightToLeft.No
        End If
        ' Subject, recipient and the attachment list follow the body's direction, so all the
        ' inputs flip together.
        txtSubject.txt.RightToLeft = txtBody.txt.RightToLeft
        txtTo.txt.RightToLeft = txtBody.txt.RightToLeft
        lvFiles.lst.RightToLeft = txtBody.txt.RightToLeft
        lvFiles.lst.ContextMenuStrip = cmsAttachments
        lvFiles.lst.View = View.Details
    End Sub

    Private Sub miRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRemove.Click
        If Me.lvFiles.lst.SelectedIndices.Count > 0 Then
            ' Walks the selection from the end, because removing an item shifts the indexes of the
            ' selected items after it.
            For i As Integer = Me.lvFiles.lst.SelectedItems.Count - 1 To 0 Step -1
                Me.lvFiles.lst.Items.RemoveAt(Me.lvFiles.lst.SelectedItems.Item(i).Index)
            Next
        End If
    End Sub
End Class
