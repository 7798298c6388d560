Public Class frmRecMessage

    Public Property SentOn() As String
        Get
            Return lblSentOn.Text
        End Get
        Set(ByVal Value As String)
            lblSentOn.Text = "Sent on: " & Value
        End Set
    End Property
    Private ImageList As New ImageList
    Public Property Subject() As String
        Get
            Return txtSubject.Text
        End Get
        Set(ByVal Value As String)
            txtSubject.Text = Value
        End Set
    End Property
    Public Property Sender() As String
        Get
            Return txtFrom.Text
        End Get
        Set(ByVal Value As String)
            txtFrom.Text = Value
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
    Private _messageID As Long
    Public Property MessageID() As Long
        Get
            Return _messageID
        End Get
        Set(ByVal Value As Long)
            _messageID = Value
        End Set
    End Property
    Public Property AdditionalData() As String
        Get
        End Get
        Set(ByVal Value As String)
            lvFiles.lst.Items.Clear()

            For Each item As String In Value.Split("@")
                If Not item.Trim = "" Then
                    AddAttachment(item)
                End If
            Next
        End Set
    End Property
    Public Delegate Sub MessageDeletedEventHandler(ByVal ID As Long)
    Public Event MessageDeleted As MessageDeletedEventHandler
    Private strAdsServer As String = ""
    Public Sub ApplyAdd(ByVal AddName As String)
        Try
            AdsPanel.Navigate(AddName)
            strAdsServer = AddName
            Me.Refresh()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub AddAttachment(ByVal item As String)
        If item.IndexOf(";") < 0 Then Exit Sub
        If item.Length = 0 Then Exit Sub
        Dim itm As New ListViewItem
        itm.Text = item.Split(";")(0)
        itm.SubItems.Add(item.Split(";")(1))
        ImageList.ImageSize = New Size(16, 16)
        ImageList.TransparentColor = Color.Black
        ImageList.ColorDepth = ColorDepth.Depth32Bit
        ImageList.Images.Add(clsIcon.GetDefaultIcon("." & itm.Text.Split(".")(itm.Text.Split(".").Length - 1), clsIcon.IconSize.SmallIcon, ""))
        lvFiles.lst.SmallImageList = ImageList
        itm.ImageIndex = ImageList.Images.Count - 1
        lvFiles.lst.Items.Add(itm)
        lvFiles.lst.View = View.List
    End Sub
    Private Sub GetAllAttachments()
        Me.Cursor = Cursors.WaitCursor
        Dim strFile As String
        For Each item As ListViewItem In lvFiles.lst.Items
            strFile = GetAttachment(item.SubItems(1).Text, item.Text)
            If strFile.Trim = "" Then
                Me.Cursor = Cursors.Arrow
                MsgBox("Unable to download the file " & item.SubItems(1).Text, MsgBoxStyle.Critical)
                Me.Cursor = Cursors.WaitCursor
            End If
        Next
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub lvFiles_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFiles.ItemActivate
        If lvFiles.lst.SelectedItems.Count = 0 Then Exit Sub
        Dim strFile As String = ""
        Me.Cursor = Cursors.WaitCursor
        strFile = GetAttachment(lvFiles.lst.SelectedItems(0).SubItems(1).Text, lvFiles.lst.SelectedItems(0).Text)
        If strFile.Trim = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to get the file", MsgBoxStyle.Critical)
            Exit Sub
        End If
        System.Diagnostics.Process.Start(strFile)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmRecMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Config.RTL Then
            txtBody.txt.RightToLeft = RightToLeft.Yes
        Else
            txtBody.txt.RightToLeft = RightToLeft.No
        End If
        txtSubject.txt.RightToLeft = txtBody.txt.RightToLeft
        txtFrom.txt.RightToLeft = txtBody.txt.RightToLeft
        lvFiles.lst.RightToLeft = txtBody.txt.RightToLeft
        frmRecMessage_Resize(sender, e)
        AdsPanel.Size = New Size(740, AdsPanel.Height)
        pnlBlackDown.Size = New Size(Me.Width, AdsPanel.Height + 20)
        Me.Size = New Size(800, 600)
        frmRecMessage_Resize(sender, e)
        GetAllAttachments()
        lvFiles.lst.ContextMenu = cmSave


    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub picFwd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFwd.Click
        Dim frmResponse As New frmNewMessage
        frmResponse.txtSubject.Text = "Fwd: " & txtSubject.Text
        frmResponse.txtBody.Text = ControlChars.CrLf & ControlChars.CrLf & "--------------------------------" & ControlChars.CrLf & "From: " & txtFrom.Text & ControlChars.CrLf & "Subject: " & _
          txtSubject.Text & ControlChars.CrLf & "Sent on: " & lblSentOn.Text & ControlChars.CrLf & txtBody.Text
        frmResponse.ShowDialog()
        frmResponse.Dispose()

        Me.Close()
        picFwd.Image = picFwdNormal.Image
    End Sub

    Private Sub picReply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picReply.Click
        Dim frmResponse As New frmNewMessage
        frmResponse.txtSubject.Text = "Re: " & txtSubject.Text
        frmResponse.txtTo.Text = txtFrom.Text
        frmResponse.txtBody.Text = ControlChars.CrLf & ControlChars.CrLf & "--------------------------------" & ControlChars.CrLf & "From: " & txtFrom.Text & ControlChars.CrLf & "Subject: " & _
        txtSubject.Text & ControlChars.CrLf & "Sent on: " & lblSentOn.Text & ControlChars.CrLf & txtBody.Text

        frmResponse.ShowDialog()
        frmResponse.Dispose()

        Me.Close()
        picReply.Image = picReplyNormal.Image
    End Sub

    Private Sub picReply_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picReply.MouseMove
        picReply.Image = picReplyHover.Image
    End Sub

    Private Sub picReply_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picReply.MouseDown
        picReply.Image = picReplyDown.Image
    End Sub

    Private Sub picReply_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picReply.MouseLeave
        picReply.Image = picReplyNormal.Image
    End Sub

    Private Sub picFwd_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFwd.MouseMove
        picFwd.Image = picFwdHover.Image
    End Sub

    Private Sub picFwd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFwd.MouseDown
        picFwd.Image = picFwdDown.Image

    End Sub

    Private Sub picFwd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFwd.MouseLeave
        picFwd.Image = picFwdNormal.Image
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent MessageDeleted(MessageID)
        Me.Close()

    End Sub

    Private Sub btnDelete_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDelete.MouseMove
        btnDelete.Image = btnDeleteOver.Image
    End Sub

    Private Sub btnDelete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.MouseLeave
        btnDelete.Image = btnDeleteNormal.Image
    End Sub

    Private Sub btnDelete_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDelete.MouseDown
        btnDelete.Image = btnDeleteDown.Image
    End Sub

    Private Sub cmSaveSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSaveSaveAs.Click
        If lvFiles.lst.SelectedItems.Count = 0 Then Exit Sub
        If lvFiles.lst.SelectedItems(0) Is Nothing Then Exit Sub
        Dim File() As String = lvFiles.lst.SelectedItems(0).SubItems(0).Text.Split(".")

        SaveFileDialog1.Filter = File(File.Length - 1) & " file|*." & File(File.Length - 1)
        SaveFileDialog1.FileName = lvFiles.lst.SelectedItems(0).SubItems(0).Text
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                System.IO.File.Copy(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Velriren\" & lvFiles.lst.SelectedItems(0).SubItems(1).Text, SaveFileDialog1.FileName, True)
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub frmRecMessage_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        AdsPanel.Location = New Point((Me.Width - AdsPanel.Width) / 2 - 10, AdsPanel.Location.Y)
        pnlBlackDown.Location = New Point(0, AdsPanel.Location.Y)
    End Sub
    Private lastAdUpdate As Date = Date.MinValue
    Private Sub AdsPanel_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles AdsPanel.Navigated
        If AdsPanel.Url.ToString.Trim.ToLower.StartsWith("about:blank") Then
            Exit Sub
        End If
        If AdsPanel.Url.ToString.Trim.Length < 5 Then Exit Sub
        If AdsPanel.Url.ToString.Trim.ToLower.StartsWith("http://www.adhost.example/") Then Exit Sub
        If Not lastAdUpdate.AddSeconds(5) <= Now Then
            Exit Sub
        End If
        System.Diagnostics.Process.Start(AdsPanel.Url.ToString)
        AdsPanel.Navigate(strAdsServer)
        lastAdUpdate = Now

    End Sub

    Private Sub tmrRefreshBanner_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefreshBanner.Tick
        Try
            AdsPanel.Navigate(AdsPanel.Url)

        Catch ex As Exception

        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_QUERYENDSESSION Then

        End If
        MyBase.WndProc(m)
    End Sub

End Class
