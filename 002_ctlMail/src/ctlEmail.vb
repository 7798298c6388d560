' Shows one e-mail header from a DataRow and raises Click, DblClick and Delete through the
' inherited Raise, each passing the row's ID. CreateHeader must run first: it reads fixed column
' positions into the inherited fields and the labels. Only after that does it attach the child
' labels' clicks to the control's own handlers, so a click on the text acts like a click on the
' background. Selection swaps the background between two ImageList images.
Imports CTLBO
Public Class ctlEMail
    Inherits CTLBO.BOCTL

    ''' <summary>
    ''' Set from column 5 only when that value is not DBNull; otherwise it keeps its earlier value,
    ''' 0 at first.
    ''' </summary>
    Dim _importance As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Images(1) is shown when selected and Images(0) otherwise, so ImageList1 needs at least two
    ''' images.
    ''' </summary>
    Private Sub SelectedChanged(ByVal value As Boolean) Handles Me.IsSelectedChanged
        If value Then
            Me.BackgroundImage = ImageList1.Images(1)
        Else
            Me.BackgroundImage = ImageList1.Images(0)
        End If
    End Sub
    ''' <summary>
    ''' Expected columns: 0 subject, 1 sender, 2 sent date, 3 ID, 5 importance, 6 or 8
    ''' advertisement. Each field read has its own Try, so a missing or unconvertible column leaves
    ''' only that field unset while the rest still load.
    ''' </summary>
    Public Overrides Sub CreateHeader(ByVal DR As System.Data.DataRow)
        Try
            ID = DR.Item(3)
        Catch ex As Exception
        End Try
        Try
            Sender = DR.Item(1)
        Catch ex As Exception
        End Try
        Try
            SentDate = DR.Item(2)
        Catch ex As Exception
        End Try
        Try
            Subject = DR.Item(0)
        Catch ex As Exception
        End Try
        Try
            ' Rows with more than eight columns read column 8, the rest column 6.
            If DR.ItemArray.Length > 8 Then
                Advertisment = DR.Item(8)
            Else
                Advertisment = DR.Item(6)
            End If
        Catch ex As Exception

        End Try


        ' These reads are unguarded, so a missing column here throws out of CreateHeader; a DBNull
        ' value shows as an empty label.
        lblSender.Text = DR.Item(1) & ""
        lblSentOn.Text = DR.Item(2) & ""
        lblSubject.Text = DR.Item(0) & ""
        If Not IsDBNull(DR.Item(5)) Then _importance = DR.Item(5)
        ' Handlers are added on each call, so a second CreateHeader on the same control makes each
        ' label click raise its event twice.
        AddEventHandlers()
    End Sub

    Public Overrides ReadOnly Property ctlType() As String
        Get
            Return "EMail"
        End Get
    End Property

    ''' <summary>
    ''' Does nothing here; the display is filled by CreateHeader.
    ''' </summary>
    Public Overrides Sub Create(ByVal DR As System.Data.DataRow)

    End Sub


    Private Sub ctlEMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' ID comes from column 3; if that read failed, ID keeps whatever value it held before.
        Me.Raise(CTLBO.BOCTL.EventsTypes.Click, Me, ID)
    End Sub

    Private Sub ctlEMail_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Me.Raise(CTLBO.BOCTL.EventsTypes.DblClick, Me, ID)
    End Sub

    Sub AddEventHandlers()

        AddHandler lblSubject.Click, AddressOf Me.ctlEMail_Click
        AddHandler From.Click, AddressOf Me.ctlEMail_Click
        AddHandler Label1.Click, AddressOf Me.ctlEMail_Click
        AddHandler Label2.Click, AddressOf Me.ctlEMail_Click
        AddHandler Label3.Click, AddressOf Me.ctlEMail_Click
        AddHandler lblSender.Click, AddressOf Me.ctlEMail_Click
        AddHandler lblSentOn.Click, AddressOf Me.ctlEMail_Click

        AddHandler lblSubject.DoubleClick, AddressOf Me.ctlEMail_DblClick
        AddHandler From.DoubleClick, AddressOf Me.ctlEMail_DblClick
        AddHandler Label1.DoubleClick, AddressOf Me.ctlEMail_DblClick
        AddHandler Label2.DoubleClick, AddressOf Me.ctlEMail_DblClick
        AddHandler Label3.DoubleClick, AddressOf Me.ctlEMail_DblClick
        AddHandler lblSender.DoubleClick, AddressOf Me.ctlEMail_DblClick
        AddHandler lblSentOn.DoubleClick, AddressOf Me.ctlEMail_DblClick

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Me.Raise(CTLBO.BOCTL.EventsTypes.Delete, Me, ID)
    End Sub

    ''' <summary>
    ''' The delete button shows the hover image on move, the pressed image on mouse down, and the
    ''' normal image on leave and mouse up, copied from the three btnDelete image controls.
    ''' </summary>
    Private Sub btnDelete_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDelete.MouseMove
        btnDelete.Image = btnDeleteOver.Image
    End Sub

    Private Sub btnDelete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.MouseLeave
        btnDelete.Image = btnDeleteNormal.Image
    End Sub

    Private Sub btnDelete_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDelete.MouseDown
        btnDelete.Image = btnDeleteDown.Image
    End Sub

    Private Sub btnDelete_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDelete.MouseUp
        btnDelete.Image = btnDeleteNormal.Image
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

    End Sub
End Class
