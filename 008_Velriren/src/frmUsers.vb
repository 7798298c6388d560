' Lets the user pick contacts: it loads the user's friends from a GLServer.Messages service into
' lstUsers and searches the service to fill lstSearch. Add and Remove call the service and then
' rebuild lstUsers through GetFriends, so the friend list always shows what the server returns.
' The Users DataSet holds the rows behind lstSearch, whether they came from a search or from the
' full listing. cntxAdd_Click depends on Users to turn a picked name into the id it sends.
' Clicking lblAll1 to lblAll4 in order, before tmrAllUsers ticks, lists every registered user. Any
' failed load ends the dialog with DialogResult.Abort.
Imports Velriren.GLServer

''' <summary>
''' Contacts dialog. Every item in lstUsers and lstSearch is a string whose first character is a
''' status marker, "a" for online and "x" for offline. The drawing, selection and add/remove code
''' all drop it with Remove(0, 1). Friend items read "name  (first last)" and search items read
''' "name:  first last (country)", so names are cut at the first "(" or ":" respectively.
''' </summary>
Public Class frmUsers

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Filled by btnSearch_Click or GetAllUsers and read by cntxAdd_Click, which matches names
    ''' against column 1 to find the id in column 0. It must hold the same rows that lstSearch
    ''' currently shows, or an Add finds no match.
    ''' </summary>
    Private Users As DataSet
    Private allUsersCounter As Integer
    ''' <summary>
    ''' Names picked in both lists, each followed by ";", keeping the first occurrence and dropping
    ''' duplicates. Example: friend "aBob  (Bob Lee)" plus search results "aBob:  Bob Lee" and
    ''' "xAnn:  Unknown" give "Bob;Ann;". With nothing selected the result is ";".
    ''' </summary>
    Public ReadOnly Property SelectedUser() As String
        Get
            Dim strusers() As String
            Dim counter As Integer
            Dim tmpUsers As String = ""
            Dim iCounter2 As Integer
            Dim str As Object
            Dim sTmp As Boolean

            ' Friend items keep the text before the first "(", so "aBob  (Bob Lee)" yields "Bob".
            For Each str In lstUsers.SelectedItems
                ' The separator is added only after something has been collected, so the joined
                ' string never starts with ";".
                If tmpUsers.Trim <> "" Then tmpUsers &= ";"
                tmpUsers &= CType(str, String).Remove(0, 1).Split(CType("(", Char()))(0).Trim
            Next

            ' Search items are cut at ":". Items from GetAllUsers hold a bare name with no ":", so
            ' after the marker is dropped the whole name is kept.
            For Each str In lstSearch.SelectedItems
                If tmpUsers.Trim <> "" Then tmpUsers &= ";"
                tmpUsers &= CType(str, String).Remove(0, 1).Split(CType(":", Char()))(0).Trim
            Next
            strusers = tmpUsers.Split(";")
            tmpUsers = ""

            ' An entry is kept only if no earlier index holds the same text. The result follows
            ' the order of the first pick, with friend entries ahead of search entries.
            For counter = 0 To strusers.Length - 1
                sTmp = False
                If counter > 0 Then
                    For iCounter2 = 0 To counter - 1
                        If strusers(iCounter2) = strusers(counter) Then
                            sTmp = True
                            Exit For
                        End If
                    Next
                End If
                If Not sTmp And counter <= strusers.Length - 1 Then
                    tmpUsers &= strusers(counter) & ";"
                End If
            Next
            Return tmpUsers.Replace(";;", ";")
        End Get

    End Property
    ''' <summary>
    ''' The friend list is filled first. The Add and Remove pictures start disabled and stay that
    ''' way until exactly one item is picked in the matching list.
    ''' </summary>
    Private Sub frmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblCaption.Text = "Pick one or more contacts from the list " & vbNewLine & _
        "    or search for other contacts"
        GetFriends()
        Me.ToolTip1.SetToolTip(Me.txtSearch.txt, "Enter type name (3 letters min) and click the Search button")
        Me.picAdd.Image = Me.picAddDisabled.Image
        Me.PicRemove.Image = Me.picRemoveDisabled.Image
    End Sub
    ''' <summary>
    ''' Rebuilds lstUsers from the service. Columns used: 1 is the name, 2 is the last-seen time
    ''' (null means offline), and 3 and 4 are the first and last name joined by a space, shown
    ''' as "Unknown" only when both are null. If the call fails the dialog closes with
    ''' DialogResult.Abort, so the caller must handle Abort as well as OK and Cancel.
    ''' </summary>
    Private Sub GetFriends()
        ' The wait cursor is set back to the arrow on every exit path, including both failure
        ' branches.
        Me.Cursor = Cursors.WaitCursor
        Me.lstUsers.Items.Clear()
        Dim tables As New DataSet
        Try
            Dim webProxy2 As System.Net.WebProxy
            Dim tmpGL As New GLServer.Messages
            tmpGL.Timeout = 20000
            ' Each service call in this class builds a fresh Messages object with the same setup:
            ' a timeout of 20000, a proxy only when Config.Proxy is not blank, and
            ' Config.GLServerURL.
            If Config.Proxy.Trim <> "" Then
                webProxy2 = New System.Net.WebProxy(Config.Proxy)
                tmpGL.Proxy = webProxy2
            End If
            tmpGL.Url = Config.GLServerURL
            tmpGL.Timeout = 20000
            tables = tmpGL.GetFriends(Config.Username)
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to get friends: " & ex.Message, MsgBoxStyle.Critical)
            ' Abort is set before Close so a failed load can be told apart from Cancel. Exit Sub
            ' stops the row loop from reading Tables(0) of the empty DataSet created above.
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
            Exit Sub
        End Try
        Try
            Dim tmpRow As DataRow
            Dim tmpFullName As String
            Dim tmpUser As String
            Dim tmpTime As DateTime
            For Each tmpRow In tables.Tables(0).Rows
                tmpFullName = IIf(tmpRow.IsNull(3) And tmpRow.IsNull(4), "Unknown", tmpRow.Item(3) & " " & tmpRow.Item(4))
                tmpUser = tmpRow.Item(1) & "  (" & tmpFullName & ")"
                If tmpRow.IsNull(2) = True Then
                    Me.lstUsers.Items.Add("x" & tmpUser)
                Else
                    tmpTime = tmpRow.Item(2)
                    ' A user counts as online when last seen within four minutes. Seen three
                    ' minutes ago, time plus four lies one minute ahead of Now, giving "a". Seen
                    ' five minutes ago, it lies one minute behind, giving "x".
                    If DateAdd(DateInterval.Minute, 4, tmpTime) > Now() Then
                        Me.lstUsers.Items.Add("a" & tmpUser)
                    Else
                        Me.lstUsers.Items.Add("x" & tmpUser)
                    End If
                End If
            Next
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to get users list: " & ex.Message, MsgBoxStyle.Critical)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Lists every registered user in lstSearch by bare name, without a full name or country. It
    ''' stores the rows in Users so that these entries can be added as friends. It is called only
    ''' from lblAll4_Click.
    ''' </summary>
    Private Sub GetAllUsers()
        Dim onlineUsers As Integer
        Me.lstSearch.Items.Clear()
        Try
            Dim webProxy2 As System.Net.WebProxy
            Dim tmpGL As New Velriren.GLServer.Messages
            tmpGL.Timeout = 20000
            If Config.Proxy.Trim <> "" Then
                webProxy2 = New System.Net.WebProxy(Config.Proxy)
                tmpGL.Proxy = webProxy2
            End If
            tmpGL.Url = Config.GLServerURL
            Me.Users = tmpGL.GetAllUsers
        Catch ex As Exception
            MsgBox("Unable to get users list: " & ex.Message, MsgBoxStyle.Critical)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
            Exit Sub
        End Try
        Try
            Dim tmpRow As DataRow
            Dim tmpUser As String
            Dim tmpTime As DateTime
            For Each tmpRow In Me.Users.Tables(0).Rows
                tmpUser = tmpRow.Item(1)
                If tmpRow.IsNull(2) = True Then
                    Me.lstSearch.Items.Add("x" & tmpUser)
                Else
                    tmpTime = tmpRow.Item(2)
                    If DateAdd(DateInterval.Minute, 4, tmpTime) > Now() Then
                        Me.lstSearch.Items.Add("a" & tmpUser)
                        ' Counts online users for the summary box shown after the loop.
                        onlineUsers += 1
                    Else
                        Me.lstSearch.Items.Add("x" & tmpUser)
                    End If
                End If
            Next
            ' With 40 rows, 3 of them seen within four minutes, the box reads "There are 40 users
            ' registered" and "3 are online".
            MsgBox("There are " & Users.Tables(0).Rows.Count & " users registered" & vbNewLine & onlineUsers & " are online", MsgBoxStyle.OkOnly)
        Catch ex As Exception
            MsgBox("Unable to get users list: " & ex.Message, MsgBoxStyle.Critical)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Owner-drawn items: index -1 arrives when there is nothing to draw. Online items are drawn in
    ''' sea green and the rest in black, all bold, with the status marker removed.
    ''' </summary>
    Private Sub lstSearch_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lstSearch.DrawItem
        If e.Index = -1 Then Exit Sub
        e.DrawBackground()
        Dim mainBrush As Brush
        Dim tmpFont As Font
        If CType(Me.lstSearch.Items(e.Index), String).StartsWith("a") Then
            mainBrush = Brushes.LightSeaGreen
            tmpFont = New System.Drawing.Font(e.Font.FontFamily, e.Font.Size, FontStyle.Bold)
        Else
            tmpFont = New System.Drawing.Font(e.Font.FontFamily, e.Font.Size, FontStyle.Bold)
            mainBrush = Brushes.Black
        End If
        e.Graphics.DrawString(CType(Me.lstSearch.Items(e.Index), String).Remove(0, 1), tmpFont, mainBrush, e.Bounds.X, e.Bounds.Y)
        ' A new font is made for each item drawn, so it is disposed straight after use.
        tmpFont.Dispose()
    End Sub
    ''' <summary>
    ''' OK and its picture are enabled when this list has a selected item and disabled when it has
    ''' none. lstSearch's handler does the same, so whichever list changes its selection last
    ''' decides the state.
    ''' </summary>
    Private Sub lstUsers_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUsers.SelectedValueChanged
        If Me.lstUsers.SelectedIndex > -1 Then
            Me.btnOK.Enabled = True
        Else
            Me.btnOK.Enabled = False
        End If
        If Me.btnOK.Enabled Then
            Me.picOK.Enabled = True
            Me.picOK.Image = Me.picOKNormal.Image
        Else
            Me.picOK.Enabled = False
            Me.picOK.Image = Me.picOKDisabled.Image
        End If
    End Sub
    Private Sub lstSearch_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSearch.SelectedValueChanged
        If Me.lstSearch.SelectedIndex > -1 Then
            Me.btnOK.Enabled = True
        Else
            Me.btnOK.Enabled = False
        End If
        If Me.btnOK.Enabled Then
            Me.picOK.Enabled = True
            Me.picOK.Image = Me.picOKNormal.Image
        Else
            Me.picOK.Enabled = False
            Me.picOK.Image = Me.picOKDisabled.Image
        End If
    End Sub
    ''' <summary>
    ''' A double-click acts as OK. btnOK_Click sets a result only if something is selected.
    ''' </summary>
    Private Sub lstUsers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUsers.DoubleClick
        Me.btnOK_Click(sender, e)
    End Sub
    Private Sub lstUsers_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lstUsers.DrawItem
        If e.Index < 0 Then Exit Sub
        e.DrawBackground()
        Dim mainBrush As Brush
        Dim tmpFont As Font
        If CType(Me.lstUsers.Items(e.Index), String).StartsWith("a") Then
            mainBrush = Brushes.LightSeaGreen
            tmpFont = New System.Drawing.Font(e.Font.FontFamily, e.Font.Size, FontStyle.Bold)
        Else
            tmpFont = New System.Drawing.Font(e.Font.FontFamily, e.Font.Size, FontStyle.Bold)
            mainBrush = Brushes.Black
        End If
        e.Graphics.DrawString(CType(Me.lstUsers.Items(e.Index), String).Remove(0, 1), tmpFont, mainBrush, e.Bounds.X, e.Bounds.Y)
        tmpFont.Dispose()
    End Sub
    ''' <summary>
    ''' Setting DialogResult ends a modally shown form. With nothing picked in either list it is
    ''' left unset and the dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not Me.lstUsers.SelectedItem Is Nothing Then
            Me.DialogResult = DialogResult.OK
        ElseIf Not Me.lstSearch.SelectedItem Is Nothing Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Old results are cleared first, so a phrase that is too short or a failed search leaves
    ''' lstSearch empty.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.lstSearch.Items.Clear()
        Me.lblUserNotFound.Visible = False
        ' The trimmed text needs at least three characters. "ab " trims to two and is refused
        ' before any service call.
        If Me.txtSearch.Text.Trim.Length < 3 Then
            MsgBox("Please provide a 3 letters phrase", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Users is replaced before the call, so rows from an earlier search or from the full
        ' listing no longer back any Add.
        Me.Users = New DataSet
        Try
            Dim webProxy2 As System.Net.WebProxy
            Dim tmpGL As New Velriren.GLServer.Messages
            tmpGL.Timeout = 20000
            If Config.Proxy.Trim <> "" Then
                webProxy2 = New System.Net.WebProxy(Config.Proxy)
                tmpGL.Proxy = webProxy2
            End If
            tmpGL.Url = Config.GLServerURL
            Me.Cursor = Cursors.WaitCursor
            ' The phrase is sent with % on both sides, so "bob" is sent as "%bob%".
            Me.Users = tmpGL.FindPerson("%" & txtSearch.Text.Trim & "%")
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to find users: " & ex.Message, MsgBoxStyle.Critical)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
            Exit Sub
        End Try
        ' An empty result shows lblUserNotFound instead of an error box.
        If Me.Users.Tables(0).Rows.Count = 0 Then
            Me.Cursor = Cursors.Arrow
            Me.lblUserNotFound.Visible = True
            Exit Sub
        End If
        Try
            Dim tmpRow As DataRow
            Dim tmpFullName As String
            Dim tmpUser As String
            Dim tmpTime As DateTime
            For Each tmpRow In Me.Users.Tables(0).Rows
                tmpFullName = IIf(tmpRow.IsNull(3) And tmpRow.IsNull(4), "Unknown", tmpRow.Item(3) & " " & tmpRow.Item(4))
                ' Column 5, when not null, adds a country in parentheses, as in "Bob:  Bob Lee
                ' (Spain)". Names are cut at ":", so these parentheses never reach a name.
                tmpUser = tmpRow.Item(1) & ":  " & tmpFullName & IIf(tmpRow.IsNull(5), "", " (" & tmpRow.Item(5) & ")")
                If tmpRow.IsNull(2) = True Then
                    Me.lstSearch.Items.Add("x" & tmpUser)
                Else
                    tmpTime = tmpRow.Item(2)
                    If DateAdd(DateInterval.Minute, 4, tmpTime) > Now() Then
                        Me.lstSearch.Items.Add("a" & tmpUser)
                    Else
                        Me.lstSearch.Items.Add("x" & tmpUser)
                    End If
                End If
            Next
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to search for the user: " & ex.Message, MsgBoxStyle.Critical)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Adds each selected search entry as a friend, then reloads lstUsers from the service. The
    ''' reload runs even when some adds failed.
    ''' </summary>
    Private Sub cntxAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntxAdd.Click
        Me.Cursor = Cursors.WaitCursor
        Dim GLServer As New GLServer.Messages
        GLServer.Timeout = 20000
        If Config.Proxy.Trim <> "" Then
            Dim webProxy As New System.Net.WebProxy(Config.Proxy)
            GLServer.Proxy = webProxy
        End If
        GLServer.Url = Config.GLServerURL
        Dim i As Object
        For Each i In Me.lstSearch.SelectedItems
            Dim userExist As Boolean = False
            ' Takes the text before ":" and drops the marker, so "aBob:  Bob Lee" gives "Bob".
            Dim tmpi As String = CType(i, String).Split(":")(0).Remove(0, 1).Trim
            Dim j As Object
            ' A name already in lstUsers is skipped without a service call.
            For Each j In Me.lstUsers.Items
                Dim tmpj As String = CType(j, String).Split("(")(0).Remove(0, 1).Trim
                If tmpj = tmpi Then
                    userExist = True
                    Exit For
                End If
            Next
            If Not userExist Then
                If Not Users.Tables Is Nothing Then
                    Dim tmpRow As DataRow
                    ' Every row of Users whose column 1 equals the name is sent, so duplicate
                    ' names in the result lead to one AddFriend call per row.
                    For Each tmpRow In Users.Tables(0).Rows
                        If CStr(tmpRow.Item(1)) = tmpi Then
                            Try
                                ' The id goes through CLng and then CInt. A value outside the
                                ' Integer range throws, and that lands in the retry path like any
                                ' other failure.
                                GLServer.AddFriend(CInt(Config.UID), CInt(CLng(tmpRow.Item(0))))
                            Catch ex2 As Exception
                                ' A failed call is tried once more. Only a second failure shows a
                                ' message, and the loop then moves on to the next row.
                                Try
                                    GLServer.AddFriend(CInt(Config.UID), CInt(CLng(tmpRow.Item(0))))
                                Catch ex As Exception
                                    Me.Cursor = Cursors.Arrow
                                    MsgBox("Unable to add " & tmpi & ": " & ex.Message, MsgBoxStyle.Critical)
                                End Try
                            End Try
                        End If
                    Next
                End If
            End If
        Next
        GetFriends()
        Me.Cursor = Cursors.Arrow
        Me.lstSearch.SelectedItem = Nothing
        ' The Add picture is turned off after every add. Its EnabledChanged handler switches it to
        ' the disabled image.
        Me.picAdd.Enabled = False
    End Sub

    ''' <summary>
    ''' Not (Count &lt;&gt; 1) means exactly one item is selected. Add is offered only then, even
    ''' though cntxAdd_Click loops over all selected items.
    ''' </summary>
    Private Sub lstSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSearch.SelectedIndexChanged
        If Not Me.lstSearch.SelectedItems.Count <> 1 Then
            Me.cntxAdd.Enabled = True
            Me.picAdd.Enabled = True
            Me.picAdd.Image = Me.picAddNormal.Image
        Else
            Me.cntxAdd.Enabled = False
            Me.picAdd.Enabled = False
            Me.picAdd.Image = Me.picAddDisabled.Image
        End If
    End Sub

    Private Sub lstSearch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSearch.DoubleClick
        Me.btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Acts only on the first selected friend and sends its name as text, not an id. After a
    ''' confirmed removal, whether it succeeds or fails, the friend list is reloaded.
    ''' </summary>
    Private Sub cntxRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntxRemove.Click
        ' Answering No leaves the list and the server unchanged.
        If MsgBox("Remove " & CType(Me.lstUsers.SelectedItems(0), String).Remove(0, 1).Split("(")(0).Trim & "?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim GLServer As New GLServer.Messages
        GLServer.Timeout = 20000
        If Config.Proxy.Trim <> "" Then
            Dim webProxy As New System.Net.WebProxy(Config.Proxy)
            GLServer.Proxy = webProxy
        End If
        GLServer.Url = Config.GLServerURL
        Try
            GLServer.RemoveFriend(CInt(Config.UID), CType(Me.lstUsers.SelectedItems(0), String).Remove(0, 1).Split("(")(0).Trim)
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to remove " & CType(Me.lstUsers.SelectedItems(0), String).Remove(0, 1) & ": " & ex.Message, MsgBoxStyle.Critical)
        End Try
        GetFriends()
        Me.Cursor = Cursors.Arrow
        Me.PicRemove.Enabled = False
        Me.PicRemove.Image = Me.picRemoveDisabled.Image
    End Sub

    ''' <summary>
    ''' Remove is offered only when exactly one friend is selected, which matches cntxRemove_Click
    ''' reading SelectedItems(0).
    ''' </summary>
    Private Sub lstUsers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUsers.SelectedIndexChanged
        If Not Me.lstUsers.SelectedItems.Count <> 1 Then
            Me.cntxRemove.Enabled = True
            Me.PicRemove.Enabled = True
            Me.PicRemove.Image = Me.picRemoveNormal.Image
        Else
            Me.cntxRemove.Enabled = False
            Me.PicRemove.Enabled = False
            Me.PicRemove.Image = Me.picRemoveDisabled.Image
        End If
    End Sub

    ''' <summary>
    ''' While the search button shows and nothing is picked in lstSearch, Enter runs Search;
    ''' otherwise Enter means OK. This is only worked out again when the button's visibility
    ''' changes.
    ''' </summary>
    Private Sub btnSearch_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.VisibleChanged
        If btnSearch.Visible = True Then
            If Me.lstSearch.SelectedItems.Count = 0 Then
                Me.AcceptButton = Me.btnSearch
            Else
                Me.AcceptButton = Me.btnOK
            End If
        Else
            Me.AcceptButton = Me.btnOK
        End If
    End Sub

    Private Sub picOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.Click
        ' Starts mdlHelper.UpdatePriority on its own thread without waiting for it, then closes as
        ' btnOK would.
        Dim GLThread As New System.Threading.Thread(AddressOf mdlHelper.UpdatePriority)
        GLThread.Start()
        btnOK_Click(sender, e)
    End Sub

    Private Sub picOK_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseMove
        Me.picOK.Image = Me.picOKHover.Image
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.MouseLeave
        Me.picOK.Image = Me.picOKNormal.Image
    End Sub

    Private Sub picOK_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseUp
        Me.picOK.Image = Me.picOKNormal.Image
    End Sub

    Private Sub picOK_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseDown
        Me.picOK.Image = Me.picOKDown.Image
    End Sub

    Private Sub PicSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicSearch.Click
        Me.btnSearch_Click(sender, e)
    End Sub

    Private Sub PicSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicSearch.MouseMove
        Me.PicSearch.Image = Me.picSearchHover.Image
    End Sub

    Private Sub PicSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicSearch.MouseDown
        Me.PicSearch.Image = Me.picSearchDown.Image
    End Sub

    Private Sub PicSearch_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicSearch.MouseUp
        Me.PicSearch.Image = Me.picSearchNormal.Image
    End Sub

    Private Sub PicSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicSearch.MouseLeave
        Me.PicSearch.Image = Me.picSearchNormal.Image
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Me.btnCancel_Click(sender, e)
    End Sub

    Private Sub picCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown
        Me.picCancel.Image = Me.picCancelDown.Image
    End Sub

    Private Sub picCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseUp
        Me.picCancel.Image = Me.picCancelNormal.Image
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        Me.picCancel.Image = Me.picCancelNormal.Image
    End Sub

    Private Sub picCancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseMove
        Me.picCancel.Image = Me.picCancelHover.Image
    End Sub

    Private Sub PicRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRemove.Click
        Me.cntxRemove_Click(sender, e)
    End Sub

    Private Sub picAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAdd.Click
        Me.cntxAdd_Click(sender, e)
        Me.picAdd.Image = Me.picAddDisabled.Image()
    End Sub

    ''' <summary>
    ''' The state image is set first and then replaced if picAdd is disabled, so pressing or
    ''' hovering never shows an active look on a disabled button. The Remove picture's handlers
    ''' follow the same order.
    ''' </summary>
    Private Sub picAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAdd.MouseDown
        Me.picAdd.Image = Me.picAddDown.Image
        If Not Me.picAdd.Enabled Then Me.picAdd.Image = Me.picAddDisabled.Image
    End Sub

    Private Sub picAdd_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAdd.MouseMove
        Me.picAdd.Image = Me.PicAddHover.Image
        If Not Me.picAdd.Enabled Then Me.picAdd.Image = Me.picAddDisabled.Image
    End Sub

    Private Sub picAdd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAdd.MouseUp
        Me.picAdd.Image = Me.picAddNormal.Image
        If Not Me.picAdd.Enabled Then Me.picAdd.Image = Me.picAddDisabled.Image
    End Sub

    Private Sub picAdd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAdd.MouseLeave
        Me.picAdd.Image = Me.picAddNormal.Image
        If Not Me.picAdd.Enabled Then Me.picAdd.Image = Me.picAddDisabled.Image
    End Sub

    Private Sub PicRemove_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRemove.MouseDown
        Me.PicRemove.Image = Me.picRemoveDown.Image
        If Not Me.PicRemove.Enabled Then Me.PicRemove.Image = Me.picRemoveDisabled.Image
    End Sub

    Private Sub PicRemove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRemove.MouseMove
        Me.PicRemove.Image = Me.picRemoveHover.Image
        If Not Me.PicRemove.Enabled Then Me.PicRemove.Image = Me.picRemoveDisabled.Image
    End Sub

    Private Sub PicRemove_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRemove.MouseUp
        Me.PicRemove.Image = Me.picRemoveNormal.Image
        If Not Me.PicRemove.Enabled Then Me.PicRemove.Image = Me.picRemoveDisabled.Image
    End Sub

    Private Sub PicRemove_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRemove.MouseLeave
        Me.PicRemove.Image = Me.picRemoveNormal.Image
        If Not Me.PicRemove.Enabled Then Me.PicRemove.Image = Me.picRemoveDisabled.Image
    End Sub

    ''' <summary>
    ''' Clicking in one list clears the other's selection, so after a click only one list holds a
    ''' selection.
    ''' </summary>
    Private Sub lstUsers_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstUsers.MouseDown
        Me.lstSearch.SelectedIndex = -1
    End Sub

    Private Sub lstSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSearch.MouseDown
        Me.lstUsers.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Keeps the Remove picture's image in step with its Enabled state, however that state was
    ''' changed.
    ''' </summary>
    Private Sub PicRemove_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRemove.EnabledChanged
        If Me.PicRemove.Enabled = True Then Me.PicRemove.Image = Me.picRemoveNormal.Image Else Me.PicRemove.Image = Me.picRemoveDisabled.Image()
    End Sub

    Private Sub picAdd_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAdd.EnabledChanged
        If Me.picAdd.Enabled = True Then Me.picAdd.Image = Me.picAddNormal.Image Else Me.picAdd.Image = Me.picAddDisabled.Image()
    End Sub

    ''' <summary>
    ''' When the timer fires, the label sequence goes back to its start, with only lblAll1 active.
    ''' </summary>
    Private Sub tmrAllUsers_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAllUsers.Tick
        Me.lblAll1.Enabled = True
        Me.lblAll2.Enabled = False
        Me.lblAll3.Enabled = False
        Me.lblAll4.Enabled = False
    End Sub

    ''' <summary>
    ''' Each label clicked in order enables the next one and restarts the timer. A disabled label
    ''' raises no Click, so only the next label in the sequence responds.
    ''' </summary>
    Private Sub lblAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAll1.Click
        Me.tmrAllUsers.Enabled = False
        Me.lblAll1.Enabled = False
        Me.lblAll2.Enabled = True
        Me.tmrAllUsers.Enabled = True
    End Sub

    Private Sub lblAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAll2.Click
        Me.tmrAllUsers.Enabled = False
        Me.lblAll2.Enabled = False
        Me.lblAll3.Enabled = True
        Me.tmrAllUsers.Enabled = True
    End Sub

    Private Sub lblAll3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAll3.Click
        Me.tmrAllUsers.Enabled = False
        Me.lblAll3.Enabled = False
        Me.lblAll4.Enabled = True
        Me.tmrAllUsers.Enabled = True
    End Sub

    ''' <summary>
    ''' Finishing the sequence leaves the timer off and loads the full user list into lstSearch,
    ''' replacing Users.
    ''' </summary>
    Private Sub lblAll4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAll4.Click
        Me.tmrAllUsers.Enabled = False
        Me.lblAll4.Enabled = False
        Me.lblAll1.Enabled = True
        GetAllUsers()
    End Sub

    ''' <summary>
    ''' Every message, WM_QUERYENDSESSION included, is passed on to the base form's handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_QUERYENDSESSION Then
        End If
        MyBase.WndProc(m)
    End Sub

End Class
