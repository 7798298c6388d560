Imports System.Net
Imports System.IO

Public Class frmInstallGames
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by the Load handler and then only read: the selection and install handlers search its
    ''' first table for the row whose GameName equals the selected list text.
    ''' </summary>
    Dim DS As DataSet

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Proxy settings are applied only when Config supplies a non-empty address, and the timeout is
    ''' 20000 ms (20 seconds). If the request fails, a message is shown and the handler returns,
    ''' leaving the game list empty and DS unset.
    ''' </summary>
    Private Sub frmInstallGames_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim GamesServer As New GamesServer.Games
        Dim sProxy As String = Config.Proxy
        If sProxy <> "" Then
            Dim ProxyInst As New WebProxy(sProxy)
            GamesServer.Proxy = ProxyInst
        End If
        GamesServer.Timeout = 20000
        GamesServer.Url = "http://www.gamehost.example/rec/games.asmx"
        lstGames.lst.Items.Clear()
        Try
            DS = GamesServer.GetAvailableGames(Config.Username, "Desktop")
        Catch ex As Exception
            MsgBox("Unable to connect to the games server: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        Dim r As DataRow
        ' One list entry is added per row, so the list shows the games in the order the rows
        ' arrive.
        For Each r In DS.Tables(0).Rows
            lstGames.lst.Items.Add(r("GameName"))
        Next
    End Sub

    Private Sub lstGames_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGames.SelectedIndexChanged
        ' With no item selected, the install picture shows its disabled image and stops taking
        ' input. The property list is left as it was.
        If lstGames.lst.SelectedItems(0) Is Nothing Then
            picInstall.Image = picInstallDisabled.Image
            picInstall.Enabled = False
            Exit Sub
        Else
            picInstall.Image = picInstallNormal.Image
            picInstall.Enabled = True
        End If

        ' The property list is rebuilt from scratch. Every row whose GameName matches the
        ' selection adds five lines, so two rows sharing a name would add ten.
        lstProp.lst.Items.Clear()
        Dim r As DataRow
        For Each r In DS.Tables(0).Rows
            If lstGames.lst.Items.Item(lstGames.lst.SelectedIndex) = r("GameName") Then
                lstProp.lst.Items.Add("Description: " & r("Description"))
                lstProp.lst.Items.Add("Minimum players: " & r("MinPlayers"))
                lstProp.lst.Items.Add("Maximum players: " & r("MaxPlayers"))
                lstProp.lst.Items.Add("Supports teams: " & r("SupportGroups"))
                lstProp.lst.Items.Add("Game version: " & r("Version"))
            End If
        Next
    End Sub

    Private Sub picInstall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picInstall.Click
        ' Returns before any lookup when nothing is selected.
        If lstGames.lst.SelectedItem Is Nothing Then Exit Sub
        If lstGames.lst.SelectedItems(0) Is Nothing Then Exit Sub

        Dim r As DataRow
        Dim sURL As String = ""
        Dim sAsmName As String = ""
        ' The search stops at the first matching row. The download URL uses the raw AssmblyName,
        ' but the local name keeps only its last segment: "sub\chess.dll" becomes "sub/chess.dll",
        ' which gives "chess.dll".
        For Each r In DS.Tables(0).Rows
            If lstGames.lst.Items.Item(lstGames.lst.SelectedIndex) = r("GameName") Then
                sURL = "http://www.gamehost.example/games/" & r("AssmblyName")
                ' Only the file name is kept, so the game lands in the games folder whatever
                ' folders the server's name holds.
                sAsmName = Path.GetFileName(CStr(r("AssmblyName")).Replace("\", "/"))
                Exit For
            End If
        Next
        ' Both strings stay empty when no row matches the selection, and a row with a blank
        ' assembly name also ends here.
        If sURL.Trim = "" OrElse sAsmName.Trim = "" Then
            MsgBox("The game can not be downloaded because of a server failure", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim dlDownload As New clsDownloader
        Me.Cursor = Cursors.WaitCursor
        ' Creates the games folder under My Documents before the download, so the target path
        ' exists.
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velriren\games") = False Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velriren\games")
        End If
        Try
            ' The wait cursor is reset on both the failure path and the success path.
            dlDownload.DownloadChunkVDir(sURL, Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velriren\games\" & sAsmName)
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to download this game: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Arrow
        MsgBox(lstGames.lst.Items.Item(lstGames.lst.SelectedIndex) & " is now ready to be played", MsgBoxStyle.Information)
        ' The form closes only after a successful download. After a failure it stays open so
        ' another game can be chosen.
        Me.Close()
    End Sub

    ''' <summary>
    ''' These four handlers make the picture act as a button by swapping images: hover while moving,
    ''' pressed on mouse down, normal on leave or release.
    ''' </summary>
    Private Sub picInstall_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picInstall.MouseMove
        picInstall.Image = picInstallHover.Image
    End Sub

    Private Sub picInstall_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picInstall.MouseDown
        picInstall.Image = picInstallDown.Image
    End Sub

    Private Sub picInstall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picInstall.MouseLeave
        picInstall.Image = picInstallNormal.Image
    End Sub

    Private Sub picInstall_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picInstall.MouseUp
        picInstall.Image = picInstallNormal.Image
    End Sub

End Class
