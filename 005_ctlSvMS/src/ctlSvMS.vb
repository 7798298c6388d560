' Shows one message header as a transparent control built on CTLBO.BOCTL and reports user actions
' as events. CreateHeader reads fixed DataRow column positions into the ID, sender, date, subject
' and extra data, copies three of them into labels, then wires the child labels' clicks to this
' control's handlers. A click or double click on those labels or on the control raises
' SingleClicked or DoubleClicked with the ID, and the delete button raises btnDeletedClicked.
Imports System.Windows.Forms

Public Class ctlSvMS
    Inherits CTLBO.BOCTL
    Dim _importance As Integer

    Public Sub New()
        MyBase.New()

        ' The transparent-background style must be enabled before BackColor is set to
        ' Color.Transparent below, or Windows Forms rejects that color.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        Me.BackColor = Color.Transparent
    End Sub

    Public Overrides Sub CreateHeader(ByVal DR As System.Data.DataRow)
        Me.ID = DR(3)
        Me.Sender = DR(1)
        Me.SentDate = DR(2)
        Me.Subject = DR(0)
        Me.AdditionalData = DR(6)
        ' Column 8 takes precedence; when it is DBNull, Advertisment falls back to the column 6
        ' value that AdditionalData also uses.
        If (Not DR(8) Is Nothing) AndAlso Not IsDBNull(DR(8)) Then
            Me.Advertisment = DR(8)
        Else
            Me.Advertisment = DR(6)
        End If

        Me.lblSender.Text = DR(1)
        Me.lblSentOn.Text = DR(2)
        Me.lblSubject.Text = DR(0)
        _importance = DR(5)
        AddEventHandlers()
    End Sub

    Public Overrides ReadOnly Property ctlType() As String
        Get
            Return "SvMS"
        End Get
    End Property

    Public Overrides Sub Create(ByVal DR As System.Data.DataRow)

    End Sub

    Private Sub ctlSvMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Raise(CTLBO.BOCTL.EventsTypes.SingleClicked, Me, Me.ID)
    End Sub

    Private Sub ctlSvMS_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        Me.Raise(CTLBO.BOCTL.EventsTypes.DoubleClicked, Me, Me.ID)
    End Sub

    Private Sub ctlSvMS_btnDeletedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Raise(CTLBO.BOCTL.EventsTypes.btnDeletedClicked, Me, Me.ID)
    End Sub

    ''' <summary>
    ''' Each call adds another set of handlers, so calling CreateHeader twice makes one label click
    ''' raise the event twice.
    ''' </summary>
    Public Sub AddEventHandlers()
        AddHandler lblSubject.Click, AddressOf Me.ctlSvMS_Click
        AddHandler From.Click, AddressOf Me.ctlSvMS_Click
        AddHandler Label1.Click, AddressOf Me.ctlSvMS_Click
        AddHandler Label2.Click, AddressOf Me.ctlSvMS_Click
        AddHandler Label3.Click, AddressOf Me.ctlSvMS_Click
        AddHandler lblSender.Click, AddressOf Me.ctlSvMS_Click
        AddHandler lblSentOn.Click, AddressOf Me.ctlSvMS_Click
        AddHandler lblSubject.DoubleClick, AddressOf Me.ctlSvMS_DblClick
        AddHandler From.DoubleClick, AddressOf Me.ctlSvMS_DblClick
        AddHandler Label1.DoubleClick, AddressOf Me.ctlSvMS_DblClick
        AddHandler Label2.DoubleClick, AddressOf Me.ctlSvMS_DblClick
        AddHandler Label3.DoubleClick, AddressOf Me.ctlSvMS_DblClick
        AddHandler lblSender.DoubleClick, AddressOf Me.ctlSvMS_DblClick
        AddHandler lblSentOn.DoubleClick, AddressOf Me.ctlSvMS_DblClick


    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ctlSvMS_btnDeletedClick(sender, e)
    End Sub

End Class
