Public Class RowControlTests

    Private Shared Function HeaderRow(ByVal subject As String) As DataRow
        Dim table As New DataTable
        For Each column As String In New String() {"Subject", "Sender", "SentDate", "ID", "MessageType", "Importance", "AdditionalData", "ExpirationTime", "Advertisment"}
            table.Columns.Add(column)
        Next
        Return table.Rows.Add(subject, "alice", New Date(2026, 12, 1, 10, 30, 0), 42, "Email", 1, "file.wav", Date.MaxValue, "about:blank")
    End Function

    Private Class Raised
        Public ReadOnly Names As New List(Of String)
        Public Sub Listen(ByVal row As CTLBO.BOCTL)
            AddHandler row.onClick, Sub(ByRef s As Object, id As Long) Names.Add("Click " & id)
            AddHandler row.onDoubleClick, Sub(ByRef s As Object, id As Long) Names.Add("DoubleClick " & id)
            AddHandler row.Deleted, Sub(ByRef s As Object, id As Long) Names.Add("Deleted " & id)
            AddHandler row.GameAccepted, Sub(ByRef s As Object, id As Long) Names.Add("GameAccepted " & id)
            AddHandler row.GameDeclined, Sub(ByRef s As Object, id As Long) Names.Add("GameDeclined " & id)
        End Sub
    End Class

    <Fact>
    Public Sub EMailRowRaisesClickDoubleClickAndDeleteWithItsID()
        Using row As New ctlMail.ctlEMail
            row.CreateHeader(HeaderRow("Hello"))
            Dim events As New Raised
            events.Listen(row)

            Fire.Raise(row, "Click")
            Fire.Raise(Fire.Member(row, "lblSubject"), "DoubleClick")
            Fire.Raise(Fire.Member(row, "btnDelete"), "Click")

            Assert.Equal("Hello", Fire.Member(row, "lblSubject").Text)
            Assert.Equal(New String() {"Click 42", "DoubleClick 42", "Deleted 42"}, events.Names.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub SelectingAnEMailRowShowsAnotherBackground()
        Using row As New ctlMail.ctlEMail
            row.IsSelected = True
            Dim selected As Color = CType(row.BackgroundImage, Bitmap).GetPixel(8, 8)
            row.IsSelected = False

            Assert.NotEqual(selected, CType(row.BackgroundImage, Bitmap).GetPixel(8, 8))
        End Using
    End Sub

    <Fact>
    Public Sub GameRowShowsTheInvitationAndRaisesAcceptAndDecline()
        Using row As New ctlGame.ctlGame
            row.CreateHeader(HeaderRow("NewGameInvitation:alice~pc1~Chess~you, bob"))
            Dim events As New Raised
            events.Listen(row)

            Fire.Raise(Fire.Member(row, "picOK"), "Click")
            Fire.Raise(Fire.Member(row, "picCancel"), "Click")

            Assert.Equal("alice is inviting you, bob to play chess", Fire.Member(row, "lblSubject").Text)
            Assert.Equal(New String() {"GameAccepted 42", "GameDeclined 42"}, events.Names.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub VoiceRowRaisesClickDoubleClickAndDeleteWithItsID()
        Using row As New ctlSvMS.ctlSvMS
            row.CreateHeader(HeaderRow("Voice message"))
            Dim events As New Raised
            events.Listen(row)

            Fire.Raise(Fire.Member(row, "lblSender"), "Click")
            Fire.Raise(row, "DoubleClick")
            Fire.Raise(Fire.Member(row, "btnDelete"), "Click")

            Assert.Equal("file.wav", row.AdditionalData)
            Assert.Equal(New String() {"Click 42", "DoubleClick 42", "Deleted 42"}, events.Names.ToArray())
        End Using
    End Sub
End Class

Public Class RoundTextBoxTests

    <Fact>
    Public Sub TextBoxesPassTextAndKeyEventsFromTheirInnerBox()
        Using box As New RoundTextBox.RoundTextBox
            Using rich As New RoundTextBox.RoundTextBoxEx
                Dim keys As New List(Of String)
                AddHandler box.KeyUp, Sub(sender, e) keys.Add("up " & e.KeyCode.ToString() & " " & (sender Is box.txt))
                AddHandler rich.KeyDown, Sub(sender, e) keys.Add("down " & e.KeyCode.ToString() & " " & (sender Is rich.txt))

                box.Text = "alice"
                rich.txt.Text = "hello"
                Fire.Raise(box.txt, "KeyUp", New KeyEventArgs(Windows.Forms.Keys.A))
                Fire.Raise(rich.txt, "KeyDown", New KeyEventArgs(Windows.Forms.Keys.F2))

                Assert.Equal("alice", box.txt.Text)
                Assert.Equal("hello", rich.Text)
                Assert.Equal(New String() {"up A True", "down F2 True"}, keys.ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ListBoxRaisesSelectedIndexChangedFromItsInnerList()
        Using list As New RoundTextBox.RoundListBox
            Dim changed As Object = Nothing
            AddHandler list.SelectedIndexChanged, Sub(sender, e) changed = sender
            list.lst.Items.AddRange(New Object() {"one", "two"})

            list.lst.SelectedIndex = 1

            Assert.Same(list.lst, changed)
        End Using
    End Sub

    <Fact>
    Public Sub ListViewPassesTheMouseEnteringItsInnerListAsMouseEventArgs()
        Using view As New RoundTextBox.RoundListView
            Dim entered As MouseEventArgs = Nothing
            AddHandler view.MouseEnter, Sub(sender, e) entered = e
            AddHandler view.lst.MouseEnter, AddressOf view.txtMouseEnterHandler

            Fire.Raise(view.lst, "MouseEnter")

            Assert.Equal(MouseButtons.None, entered.Button)
        End Using
    End Sub
End Class
