Imports Velriren

Public Class ContactsTests

    <Fact>
    Public Sub ContactsSearchAddListAllRemoveAndPickAFriend()
        Dim user As String = NewUser("picker")
        Dim buddy As String = NewUser("buddy")
        Dim ghost As String = NewUser("ghost")
        Server().hasMessages(buddy, buddy & "pc")
        SignIn(user)
        Dim friends As New List(Of String)
        Dim allUsers As New List(Of String)

        Using ui As New UiScript, users As New frmUsers
            ui.Answer = DialogResult.Yes
            ui.OnOpen(Of frmUsers)(Sub(f)
                                       f.txtSearch.Text = "bu"
                                       f.btnSearch.PerformClick()
                                       f.txtSearch.Text = buddy
                                       f.btnSearch.PerformClick()
                                       f.lstSearch.SelectedIndex = 0
                                       Fire.Raise(f.picAdd, "Click")
                                       friends.AddRange(f.lstUsers.Items.Cast(Of String)())
                                       For Each corner As Label In {f.lblAll1, f.lblAll2, f.lblAll3, f.lblAll4}
                                           Fire.Raise(corner, "Click")
                                       Next
                                       allUsers.AddRange(f.lstSearch.Items.Cast(Of String)())
                                       f.lstUsers.SelectedIndex = 0
                                       Fire.Raise(f.PicRemove, "Click")
                                       friends.Add(CStr(f.lstUsers.Items.Count))
                                       f.lstSearch.Items.Clear()
                                       f.txtSearch.Text = buddy
                                       f.btnSearch.PerformClick()
                                       f.lstSearch.SelectedIndex = 0
                                       f.btnOK.PerformClick()
                                   End Sub)

            Assert.Equal(DialogResult.OK, users.ShowDialog())

            Assert.Equal(buddy & ";", users.SelectedUser)
            Assert.Equal(New String() {"Please provide a 3 letters phrase",
                                       "There are " & Server().GetAllUsers().Tables(0).Rows.Count & " users registered",
                                       "Remove " & buddy & "?"},
                         ui.Messages.Take(3).Select(Function(m) m.Split(CChar(vbCr))(0)).ToArray())
        End Using
        Assert.Equal(New String() {"a" & buddy & "  (First Last)", "0"}, friends.ToArray())
        Assert.Contains("x" & ghost, allUsers)
        Assert.Contains("a" & buddy, allUsers)
        Assert.Empty(Server().GetFriends(user).Tables(0).Rows)
    End Sub
End Class
