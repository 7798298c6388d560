' Displays one game invitation taken from a data row and lets the user accept or reject it.
' CreateHeader must run first: it parses the lower-cased subject, whose "~"-separated fields hold
' the game name and invitees, fills the labels and stores the ID. The accept and reject picture
' boxes then raise base-class events carrying that ID. Mouse handlers swap each box's image
' between normal, hover and pressed copies held in hidden picture boxes.
Partial Public Class ctlGame
    Inherits CTLBO.BOCTL

    Private _importance As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Overrides Sub CreateHeader(ByVal DR As System.Data.DataRow)
        ' Lower-casing comes before the prefix is removed, so a prefix in any letter case is
        ' stripped.
        Me.Subject = DR.Item(0).ToString.ToLower.Replace("newgameinvitation:", "")
        Me.lblSentOn.Text = CStr(CDate(DR.Item("SentDate")))
        ' The subject needs at least four "~" fields, or this index throws; for example
        ' "x~y~chess~ann" gives invitees "ann" and game "chess".
        Dim Invitees As String = Me.Subject.Split("~")(3)
        ' Column 3 is read by position; this value is the ID sent with accept and reject events.
        Me.ID = DR.Item(3)
        Me.lblSubject.Text = CStr(DR.Item("Sender")) & " is inviting " & Invitees & " to play " & Me.Subject.Replace("newgameinvitation:", "").Split("~")(2)
        Me.Advertisment = DR.Item(6)
        Me._importance = DR.Item("Importance")
        Call AddEventHandlers()
    End Sub

    Public Overrides ReadOnly Property ctlType() As String
        Get
            Return "Game"
        End Get
    End Property

    Public Overrides Sub Create(ByVal DR As System.Data.DataRow)
    End Sub

    Sub AddEventHandlers()
    End Sub

    Private Sub picOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.Click
        ' The pressed image is shown before raising the event, so a listener sees the control
        ' already in its pressed state.
        Me.picOK.Image = Me.picOKDown.Image
        Me.Raise(Me.EventsTypes.AcceptGameInvitation, Me, Me.ID)
    End Sub

    Private Sub PicOK_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseDown
        Me.picOK.Image = Me.picOKDown.Image
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Me.picCancel.Image = Me.picCancelDown.Image
        Me.Raise(Me.EventsTypes.RejectGameInvitation, Me, Me.ID)

    End Sub

    Private Sub picCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown
        Me.picCancel.Image = Me.picCancelDown.Image
    End Sub

    Private Sub picOK_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOK.MouseMove
        Me.picOK.Image = Me.picOKOver.Image
    End Sub

    Private Sub picCancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseMove
        Me.picCancel.Image = Me.picCancelOver.Image
    End Sub

    ''' <summary>
    ''' Leaving restores the normal image, undoing hover or pressed images.
    ''' </summary>
    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOK.MouseLeave
        Me.picOK.Image = Me.picOKNormal.Image
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        Me.picCancel.Image = Me.picCancelNormal.Image
    End Sub
End Class
