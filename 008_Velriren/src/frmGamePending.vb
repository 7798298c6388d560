''' <summary>
''' A lobby window that lists each invited player with their reply and lets the host force the game
''' to start or cancel it. The caller fills players and MinNumOfPlayer, and calls ShowPlayersState
''' whenever a reply changes; loading the form does this once. ShowPlayersState keeps the accepted
''' count that the Start button checks. Start raises ForceStart and Cancel raises ForceCancel, and
''' each then closes the form. Picture boxes act as buttons by copying images from hidden normal,
''' hover and down picture boxes.
''' </summary>
Public Class frmGamePending

    Public Event ForceStart()
    Public Event ForceCancel()
    Public MinNumOfPlayer As Integer
    Dim AcceptedPlayers As Integer

    Public players As New ArrayList

    Private Sub frmGamePending_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowPlayersState()
    End Sub

    ''' <summary>
    ''' Rebuilds the list and recounts acceptances from zero, so the Start check is only current if
    ''' this ran after the last change to players.
    ''' </summary>
    Public Sub ShowPlayersState()
        AcceptedPlayers = 0
        lstPlayers.lst.Items.Clear()
        For Each p As PlayerState In players
            ' A device name is appended only when it is not blank, with no space before it, e.g.
            ' "Ann - Accepted(pad)".
            lstPlayers.lst.Items.Add(p.Name & " - " & p.State.ToString() & IIf(p.UsedDevice Is Nothing OrElse p.UsedDevice.Trim() = "", "", "(" & p.UsedDevice & ")"))
            If p.State = PlayerState.StateEnum.Accepted Then AcceptedPlayers += 1
        Next
    End Sub

    Public Class PlayerState
        Public Name As String
        Public State As StateEnum
        Public GameMessageID As Long
        Public UsedDevice As String


        Public Enum StateEnum
            Waiting
            Accepted
            Declined
        End Enum
    End Class

    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        ' The event is raised before Close, so its handlers run while the form is still open.
        RaiseEvent ForceCancel()
        Me.Close()
    End Sub

    Private Sub picCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown
        picCancel.Image = picCancelDown.Image
    End Sub

    Private Sub picCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseUp
        picCancel.Image = picCancelNormal.Image
    End Sub
    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = picCancelNormal.Image
    End Sub

    Private Sub picCancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseMove
        ' This fires on every mouse movement, so dragging while the button is held replaces the
        ' pressed image with the hover image.
        picCancel.Image = picCancelHover.Image
    End Sub
    Private Sub picStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStart.Click
        ' The priority thread starts whether or not the start check below passes.
        Dim priorityThread As New System.Threading.Thread(AddressOf mdlHelper.UpdatePriority)
        priorityThread.Start()


        ' With MinNumOfPlayer 3 and two players accepted, the game does not start and the message
        ' says "only 2 players".
        If AcceptedPlayers >= MinNumOfPlayer Then
            RaiseEvent ForceStart()
            Me.Close()
        Else
            MsgBox("Can not start the game with only " & AcceptedPlayers & " players", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub picStart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStart.MouseDown
        picStart.Image = picStartDown.Image
    End Sub

    Private Sub picStart_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStart.MouseMove
        picStart.Image = picStartHover.Image
    End Sub
    Private Sub picStart_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStart.MouseUp
        picStart.Image = picStartNormal.Image
    End Sub
    Private Sub picStart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picStart.MouseLeave
        picStart.Image = picStartNormal.Image
    End Sub
End Class
