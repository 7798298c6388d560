Option Explicit On 
Option Strict Off

Imports RoundTextBox
Imports System.Threading
Imports System.Net
Imports System.Diagnostics
Imports System.Security.Permissions
Imports System.Runtime.InteropServices


Public Class frmMainChat
    Inherits System.Windows.Forms.Form

    Public Class Users
        Private Const LowerBound As Integer = 10
        Private Const UpperBound As Integer = 150

        Public Name As String
        Public myColor As Color
        Public Sub New(ByVal strName As String)
            Name = strName
            myColor = SetColor()
        End Sub

        Public Function SetColor() As Color
            Dim Red, Green, Blue As Integer
            Randomize()
            Red = Int(((UpperBound - LowerBound + 1) * Rnd()) + LowerBound)
            Randomize()
            Green = Int(((UpperBound - LowerBound + 1) * Rnd()) + LowerBound)
            Randomize()
            Blue = Int(((UpperBound - LowerBound + 1) * Rnd()) + LowerBound)
            Return Color.FromArgb(Red, Green, Blue)
        End Function


    End Class
#Region "Getting Shell Notification Icon to  bring chat window to focus"
    Public NotificationIcon As System.Windows.Forms.NotifyIcon
    Private trdHandShake As Thread
    Private addUpdateTime As DateTime
    Private strSender As String = ""
    Private strAdsServer As String = ""
    Private lastAdUpdate As DateTime = DateTime.MinValue
    Private lastRecipientList As String = ""
    Private statusSent As Boolean = False


    Private Shared ReadOnly HWND_NOTOPMOST As New IntPtr(-2)
    Private Shared ReadOnly HWND_TOP As New IntPtr(0)
    Private Shared ReadOnly HWND_TOPMOST As New IntPtr(-1)

    Private Const SWP_NOSIZE As UInt32 = &H1
    Private Const SWP_NOMOVE As UInt32 = &H2
    Private Const SWP_NOZORDER As UInt32 = &H4
    Private Const SWP_NOREDRAW As UInt32 = &H8
    Private Const SWP_NOACTIVATE As UInt32 = &H10

    Private Const SWP_FRAMECHANGED As UInt32 = &H20
    Private Const SWP_SHOWWINDOW As UInt32 = &H40
    Private Const SWP_HIDEWINDOW As UInt32 = &H80
    Private Const SWP_NOCOPYBITS As UInt32 = &H100
    Private Const SWP_NOOWNERZORDER As UInt32 = &H200
    Private Const SWP_NOSENDCHANGING As UInt32 = &H400

    Private Const TOPMOST_FLAGS As UInt32 = SWP_NOMOVE Or SWP_NOSIZE

    <DllImport("user32.dll")> _
    Private Shared Function SetWindowPos( _
        ByVal hWnd As IntPtr, _
        ByVal hWndInsertAfter As IntPtr, _
        ByVal X As Int32, _
        ByVal Y As Int32, _
        ByVal cx As Int32, _
        ByVal cy As Int32, _
        ByVal uFlags As UInt32) As Boolean
    End Function

    Public Shared Sub MakeTopMost(ByVal form As Form)
        Try
            SetWindowPos(form.Handle, HWND_TOPMOST, 0, 0, 0, 0, TOPMOST_FLAGS)
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub MakeNormal(ByVal form As Form)
        Try
            SetWindowPos(form.Handle, HWND_NOTOPMOST, 0, 0, 0, 0, TOPMOST_FLAGS)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ApplyAdd(ByVal AddName As String)
        If Now > addUpdateTime.AddMinutes(3) Then
            Try
                AdsPanel.Navigate(AddName)
                strAdsServer = AddName
                AdsPanel.Visible = True
                addUpdateTime = Now
                tmrRefreshBanner.Enabled = True
            Catch ex As Exception
            End Try
        End If
    End Sub

#End Region

#Region "Constructor & Initializtion"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Starts the ad panel's browser now, as Mono's starts it only on first use: once another
        ' window's browser is disposed, a browser that has not started never does, and a dialog that
        ' disables this window then fails in its Refresh and ends the program.
        Dim started As Boolean = AdsPanel.CanGoBack
    End Sub

#End Region

    Private Sub ShowAd(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AdsPanel.Visible = True
        Me.Refresh()
        tmrRefreshBanner.Enabled = True
    End Sub

    Private Sub frmMainChat_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        lstUsers.Items.Clear()
    End Sub

    Private Sub frmMainChat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMainChat_Resize(sender, e)

        AdsPanel.Size = New Size(740, AdsPanel.Height)
        Me.Size = New Size(800, 600)
        pnlBlackDown.Size = New Size(Me.Width + 10, AdsPanel.Height + 20)
        addUpdateTime = DateTime.MinValue
        SetControlsToConfigurationSettings()

        txtTo.txt.ReadOnly = True

        txtMSGLog.txt.ReadOnly = True
        txtNewMSG.txt.ScrollBars = RichTextBoxScrollBars.None
        ApplyAdd("http://www.ads-host.example/rec/AdsPresentor.aspx?ID=" & Config.Username & "&device=" & Config.DeviceDescription)
        txtNewMSG.Focus()
        AddHandler txtMSGLog.KeyDown, AddressOf setNewTxtFocus
    End Sub

    Private Sub setNewTxtFocus(ByVal sender As Object, ByVal e As KeyEventArgs)
        txtNewMSG.Focus()
    End Sub

    Private Sub SetControlsToConfigurationSettings()
        mnuToolsAlwaysOnTop.Checked = Config.ChatAlwaysOnTop
        Me.AlwaysOnTop = Config.ChatAlwaysOnTop

        mnuToolsShowWhenMessageArrive.Checked = Config.ChatPopWhenNewMSGArrive
        PopOnNewMessageArrival = Config.ChatPopWhenNewMSGArrive

        mnuViewRTL.Checked = Config.RTL
        RTL = Config.RTL

        ToolTip1.SetToolTip(txtTo.txt, "Add contacts here")
        ToolTip1.SetToolTip(txtNewMSG.txt, "Write your message here")
        ToolTip1.SetToolTip(txtMSGLog.txt, "View chat history")

        mnuToolsPlaySound.Checked = Config.ChatEnableSound

    End Sub

    Private Property PopOnNewMessageArrival() As Boolean
        Get
            Return Config.ChatPopWhenNewMSGArrive
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                AlwaysOnTop = False
            End If
            Config.ChatPopWhenNewMSGArrive = Value
            Config.Save()
        End Set
    End Property

    Private Property AlwaysOnTop() As Boolean
        Get
            Return Config.ChatAlwaysOnTop
        End Get
        Set(ByVal Value As Boolean)
            Config.ChatAlwaysOnTop = Value
            If Value = True Then
                Config.ChatPopWhenNewMSGArrive = False
            End If
            Config.Save()
            Me.TopMost = Value
        End Set
    End Property

    Private Property EnableSound() As Boolean
        Get
            Return Config.ChatEnableSound
        End Get
        Set(ByVal Value As Boolean)
            Config.ChatEnableSound = mnuToolsPlaySound.Checked
            Config.Save()
        End Set

    End Property

    Public Sub ShowNewData(ByVal sender As String, ByVal txt As String, ByVal msgTime As Date)
        Dim FirstTimeIn As Boolean = False
        'Show is tyiping message and exit
        If txt.Trim = "!!@@##@@!!@@##" Then
            lblStatus.Text = sender & " is typing..."
            tmrClearStatus.Enabled = True
            Return
        Else
            lblStatus.Text = ""
        End If

        Dim msgHasToBeShownInEmail As Boolean
        Dim msgHeader, msg, displayMSG As String

        If txtMSGLog.Text.Trim = "" Then
            FirstTimeIn = True
            txtMSGLog.Text = msgTime.ToShortDateString & vbCrLf & "----------------" & vbCrLf
        End If

        msgHasToBeShownInEmail = False

        displayMSG = ""
        msg = ""
        msgHeader = ""
        Dim senderName As String = ""
        lblStatus.Text = ""
        If Config.ChatShowInSameLine = True Then
            If sender.ToLower.Trim = Config.Username Then
                senderName = "(" & Format(msgTime, "HH:mm") & " me) "
                displayMSG = senderName & txt
                msg = txt
                msgHeader = senderName
            Else
                msgHasToBeShownInEmail = True
                senderName = "(" & Format(msgTime, "HH:mm") & " " & sender.ToUpper & ") "
                displayMSG = senderName & txt
                msg = txt
                msgHeader = senderName
            End If
        Else
            If sender.ToLower.Trim = Config.Username Then
                displayMSG = "(" & Format(msgTime, "HH:mm") & " me) " & vbCrLf & txt & vbCrLf
                msg = txt
            Else
                msgHasToBeShownInEmail = True
                displayMSG = "(" & Format(msgTime, "HH:mm") & " " & sender.ToUpper & ") " & vbCrLf & txt & vbCrLf
                msg = txt
            End If
        End If


        txtMSGLog.txt.AppendText(vbCrLf & displayMSG)

        Try
            Dim y As Integer
            y = txtMSGLog.Text.Length - (displayMSG.Length + 1)
            If y > 1 Then
                If FirstTimeIn = True Then
                    txtMSGLog.txt.Find(msg, 0, RichTextBoxFinds.MatchCase)
                Else
                    If Not msg.Split(vbCrLf).Length = 1 Then
                        msg = msg.Split(vbCrLf)(2)
                        txtMSGLog.txt.Find(msg, txtMSGLog.Text.Length - (displayMSG.Length + 1), RichTextBoxFinds.MatchCase)
                    Else
                        txtMSGLog.txt.Find(msg, txtMSGLog.Text.Length - (displayMSG.Length + 1), RichTextBoxFinds.MatchCase)
                    End If
                End If

            End If
        Catch ex As Exception
        End Try


        If sender.ToLower.Trim = Config.Username.ToLower.Trim Then
            msgHasToBeShownInEmail = False
            txtMSGLog.txt.SelectionColor = Color.Sienna
            txtMSGLog.txt.SelectionFont = New Font(txtMSGLog.txt.Font, FontStyle.Regular)
        Else
            Me.AddRecipient(sender)
            msgHasToBeShownInEmail = True
            Dim user As Users
            For Each user In usersAL
                If user.Name.ToLower.Trim = sender.Trim.ToLower Then
                    txtMSGLog.txt.SelectionColor = user.myColor
                    Exit For
                End If
            Next

            txtMSGLog.txt.SelectionFont = New Font(txtMSGLog.txt.Font, FontStyle.Bold)

        End If


        Try
            txtMSGLog.txt.Find(msgHeader, txtMSGLog.Text.Length - (displayMSG.Length + msgHeader.Length + 1), RichTextBoxFinds.MatchCase)
            txtMSGLog.txt.SelectionColor = Color.Black
            txtMSGLog.txt.SelectionFont = New Font(txtMSGLog.txt.Font, FontStyle.Regular)
        Catch ex As Exception
        End Try

        Try

            txtMSGLog.txt.Select(txtMSGLog.Text.Length - 1, 0)
            txtMSGLog.txt.SelectionColor = Color.Black
            txtMSGLog.txt.ScrollToCaret()
        Catch ex As Exception
        End Try

        If msgHasToBeShownInEmail Then
            PlayChatSound()
        End If

        strSender = sender

        If txtTo.Text.Trim = "" And Not sender.Trim.ToLower = Config.Username.ToLower.Trim Then
            txtTo.Text = sender & ";"
            Me.AddRecipient(sender)
            tmrUsers_Tick(Me, New System.EventArgs)
            Me.CheckItemsAccordingToTextBox()
        End If

        If mnuToolsShowWhenMessageArrive.Checked = True And msgHasToBeShownInEmail = True Then
            If Not Me.WindowState = FormWindowState.Minimized Then
                ShowMe()
            Else
                NotificationIcon.BalloonTipText = msg & vbCrLf & vbCrLf & "Click to open.."
                NotificationIcon.BalloonTipIcon = ToolTipIcon.None
                NotificationIcon.BalloonTipTitle = sender
                NotificationIcon.Visible = True
                NotificationIcon.ShowBalloonTip(15)
                AddHandler NotificationIcon.BalloonTipClicked, AddressOf NotificationIconClicked
            End If
        End If

        If Me.Visible = False Then
            NotificationIconClicked(sender, New System.EventArgs)
        End If

    End Sub

    Private usersAL As New ArrayList
    Public Sub BuildRecipientsList()
        If lstUsers.Items.Count <= 0 Then
            Return
        End If

        If lstUsers.CheckedIndices.Count > 0 Then
            txtTo.Text = ""
        End If

        Dim strResult As String
        strResult = ""

        For Each i As Integer In lstUsers.CheckedIndices

            strResult &= lstUsers.Items(i).ToString.Remove(0, 1).Split("(")(0).Trim & ";"
            Me.AddRecipient(lstUsers.Items(i).ToString.Remove(0, 1).Split("(")(0).Trim)
        Next
        txtTo.Text = strResult
    End Sub

    Private Sub AddRecipient(ByVal name As String)
        If name.Trim = "" Then
            Return
        End If
        Dim user As Users
        For Each user In usersAL
            If user.Name.ToLower.Trim = name.Trim.ToLower Then
                Return
            End If
        Next
        usersAL.Add(New Users(name))

    End Sub


    Private Sub CheckItemsAccordingToTextBox()
        Dim i, k As Integer
        Dim strUser As String
        For i = 0 To lstUsers.Items.Count - 1
            lstUsers.SetItemChecked(i, False)
        Next
        For Each strUser In txtTo.Text.Split(";")
            If Not strUser.Trim = "" Then
                For k = 0 To lstUsers.Items.Count - 1
                    If lstUsers.Items(k).ToString.Trim.ToLower.Remove(0, 1).Split("(")(0).Trim = strUser.Trim.ToLower Then
                        lstUsers.SetItemChecked(k, True)
                        Exit For
                    End If
                Next
            End If
        Next
        If lstUsers.Items.Count = 0 Then
            lstUsers.Visible = False
        Else
            lstUsers.Visible = True
        End If

    End Sub

    Private Sub GetFriends()
        Dim ds As New DataSet
        Try
            Dim gm As New GLServer.Messages
            Dim proxy As WebProxy
            gm.Timeout = 20000
            If Not Config.Proxy.Trim = "" Then
                proxy = New WebProxy(Config.Proxy)
                gm.Proxy = proxy
            End If

            gm.Url = Config.GLServerURL
            gm.Timeout = 20000

            ds = gm.GetFriends(Config.Username)

        Catch myEx As Exception
            Return
        End Try


        Try
            Dim dr As DataRow
            Dim userName As String
            Dim fullName As String


            lstUsers.Items.Clear()
            For Each dr In ds.Tables(0).Rows
                fullName = IIf(dr.IsNull(3) And dr.IsNull(4), "Unknown", dr(3) & " " & dr(4))
                userName = dr(1) & "  (" & fullName & ")"

                If dr.IsNull(2) Then
                    lstUsers.Items.Add("x" & userName)
                Else
                    Dim lastTimeUpdate As DateTime = dr(2)

                    If lastTimeUpdate.AddMinutes(4) > Now Then
                        lstUsers.Items.Add("a" & userName)
                    Else
                        lstUsers.Items.Add("x" & userName)
                    End If
                End If
            Next


        Catch myEx As Exception
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub lstUsers_DrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lstUsers.DrawItemOverride


        If e.Index < 0 Then
            Return
        End If

        e.DrawBackground()


        Dim b As Brush
        Dim fnt As Font
        If CType(lstUsers.Items.Item(e.Index), String).StartsWith("a") Then
            b = Brushes.SteelBlue
            fnt = New Font(e.Font.FontFamily, e.Font.Size, FontStyle.Bold)
        Else
            fnt = New Font(e.Font.FontFamily, e.Font.Size, FontStyle.Bold)
            b = Brushes.Silver
        End If

        e.Graphics.DrawString(CType(lstUsers.Items.Item(e.Index), String).Remove(0, 1), fnt, b, e.Bounds.X + 17, e.Bounds.Y)
    End Sub


    Private Sub ShowMe()
        Me.Show()
        Me.Visible = True
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
        Me.BringToFront()
        Me.TopMost = True
        Me.Focus()

        If Config.ChatAlwaysOnTop = False Then
            Me.TopMost = False
        End If

        tmrUsers.Enabled = True

    End Sub

    Private Sub NotificationIconClicked(ByVal sender As Object, ByVal e As EventArgs)
        ShowMe()
        If txtTo.Text.Trim = "" And Not strSender.Trim.ToLower = Config.Username.ToLower.Trim Then
            txtTo.Text = strSender & ";"
            Me.AddRecipient(strSender)

        End If
        txtNewMSG.txt.Focus()
        RemoveHandler NotificationIcon.BalloonTipClicked, AddressOf NotificationIconClicked
    End Sub

    Private Sub PlayChatSound()
        If EnableSound = False Then
            Return
        End If
        Dim t As New Thread(AddressOf PlayNewMSGSound)
        t.Start()
    End Sub

    Private Sub PlayNewMSGSound()
        Dim fileName As String = "chat.wav"
        Try
            ResMan.Sounds("im").Play()
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox("Unable to play the file " & fileName, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub mnuToolsOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsOptions.Click
        Dim frmcfg As New frmConfig

        frmcfg.ShowDialog()
        frmcfg.Dispose()
        SetControlsToConfigurationSettings()

    End Sub

    Private Sub mnuToolsAlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsAlwaysOnTop.Click
        mnuToolsShowWhenMessageArrive.Checked = False
        mnuToolsAlwaysOnTop.Checked = Not mnuToolsAlwaysOnTop.Checked
        Me.AlwaysOnTop = mnuToolsAlwaysOnTop.Checked
        mnuToolsShowWhenMessageArrive.Checked = False

    End Sub


    Private Sub mnuViewNormalMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub mnuToolsShowWhenMessageArrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsShowWhenMessageArrive.Click

        mnuToolsAlwaysOnTop.Checked = False
        mnuToolsShowWhenMessageArrive.Checked = Not mnuToolsShowWhenMessageArrive.Checked
        Me.AlwaysOnTop = False
        Me.PopOnNewMessageArrival = mnuToolsShowWhenMessageArrive.Checked

    End Sub

    Private Property RTL() As Boolean
        Get
            Return Config.RTL
        End Get
        Set(ByVal Value As Boolean)
            mnuViewRTL.Checked = Value
            If Value = True Then
                txtMSGLog.txt.RightToLeft = RightToLeft.Yes
                txtNewMSG.txt.RightToLeft = RightToLeft.Yes
            Else
                txtMSGLog.txt.RightToLeft = RightToLeft.No
                txtNewMSG.txt.RightToLeft = RightToLeft.No
            End If
            Config.RTL = Value
            Config.Save()
        End Set
    End Property

    Private Sub mnuViewRTL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewRTL.Click
        mnuViewRTL.Checked = Not mnuViewRTL.Checked
        Me.RTL = mnuViewRTL.Checked
    End Sub

    Private Sub mnuToolsPlaySound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsPlaySound.Click
        mnuToolsPlaySound.Checked = Not mnuToolsPlaySound.Checked
        Me.EnableSound = mnuToolsPlaySound.Checked
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub frmMainChat_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        txtMSGLog.Text = ""
        txtNewMSG.Text = ""
        txtTo.Text = ""
        usersAL.Clear()
        Me.Hide()
    End Sub

    Private Sub picSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSend.Click

        Dim t As New Thread(AddressOf UpdatePriority)
        t.Start()


        If txtNewMSG.Text.Trim = "" Then
            Return
        End If


        Dim MISC(1) As String
        Dim Ref(1) As String
        Dim errorText As String = ""
        MISC(0) = ""
        Ref(0) = ""


        If txtTo.Text.Trim = "" Then
            picContacts_Click(sender, e)
            Return
        End If

        Dim recipient As String = txtTo.Text
        Dim strAction As String = ""
        Dim lastMSGFailed As Boolean = False


        If SendRecipientsList() Then
            Dim users() As String = (txtTo.Text.Trim).Split(";")
            Dim str As String = ""

            Try

                For i As Integer = 0 To users.Length - 2
                    Dim firstLetter As String = users(i).Substring(0, 1).ToUpper
                    str &= firstLetter & (users(i).Trim.Remove(0, 1))

                    If i = users.Length - 3 Then
                        If users.Length > 2 Then
                            str &= " and "
                        End If
                    Else
                        If users.Length > 2 AndAlso i <> users.Length - 2 Then
                            str &= ", "
                        End If
                    End If
                Next

            Catch Ex As Exception
                str = txtTo.Text.Trim.Replace(";", ",")
            End Try
            strAction = " is writing to " & str
            lastRecipientList = txtTo.Text
            For Each i As String In txtTo.Text.Split(";")
                If Not i.Trim = "" Then
                    Try
                        If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                            If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                                If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                                    Return
                                End If
                            End If
                        End If
                    Catch Ex As Exception
                    End Try
                End If
            Next
        End If

        strAction = txtNewMSG.Text.Replace(vbCrLf, " ")


        For Each i As String In txtTo.Text.Split(";")
            If Not i.Trim = "" Then
                Try
                    If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                        If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                            If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                                lastMSGFailed = True
                            End If
                        End If
                    End If

                    If Not errorText.Trim = "" Then
                        If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                            If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                                lastMSGFailed = True
                            End If
                        End If

                        If Not errorText.Trim = "" Then
                            txtNewMSG.Focus()
                            lastMSGFailed = True
                        End If
                    End If

                Catch ex As Exception
                    If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                        If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                            If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                                lastMSGFailed = True
                            End If
                        End If
                    End If
                    If Not errorText.Trim = "" Then
                        MsgBox("Unable to send the message to " & i.Trim & vbCrLf & errorText, MsgBoxStyle.Critical)
                        txtNewMSG.Focus()
                        lastMSGFailed = True
                    End If
                End Try
            End If
        Next

        statusSent = False

        If Not lastMSGFailed Then

            Try
                If SendMessage(GLServer.MessageTypeEnum.Chat, Config.Username, txtNewMSG.Text.Replace(vbCrLf, " "), MISC, Ref, errorText) = 0 Then
                    If Config.ChatShowInSameLine Then
                        txtMSGLog.Text &= vbCrLf & "(" & Format(System.DateTime.Now, "HH:mm") & " to " & txtTo.Text.Replace(";", " ") & ") " & txtNewMSG.Text
                    Else
                        txtMSGLog.Text &= vbCrLf & "(" & Format(System.DateTime.Now, "HH:mm") & " to " & txtTo.Text.Replace(";", " ") & ") " & vbCrLf & txtNewMSG.Text & vbCrLf
                    End If
                End If

                If Not errorText.Trim = "" Then
                    If Config.ChatShowInSameLine Then
                        txtMSGLog.Text &= vbCrLf & "(" & Format(System.DateTime.Now, "HH:mm") & " to " & txtTo.Text.Replace(";", " ") & ") " & txtNewMSG.Text
                    Else
                        txtMSGLog.Text &= vbCrLf & "(" & Format(System.DateTime.Now, "HH:mm") & " to " & txtTo.Text.Replace(";", " ") & ") " & vbCrLf & txtNewMSG.Text & vbCrLf
                    End If
                End If
            Catch ex As Exception
                If Config.ChatShowInSameLine Then
                    txtMSGLog.Text &= vbCrLf & "(" & Format(System.DateTime.Now, "HH:mm") & " to " & txtTo.Text.Replace(";", " ") & ") " & txtNewMSG.Text
                Else
                    txtMSGLog.Text &= vbCrLf & "(" & Format(System.DateTime.Now, "HH:mm") & " to " & txtTo.Text.Replace(";", " ") & ") " & vbCrLf & txtNewMSG.Text & vbCrLf
                End If
            End Try
        End If

        If Not lastMSGFailed Then
            txtNewMSG.Text = ""

        End If

        txtNewMSG.Focus()
        picSend.Image = picSendNormal.Image
    End Sub

    Private Function SendRecipientsList() As Boolean
        If txtTo.Text.Split(";").Length < 3 Then
            Return False
        End If
        Return Not lastRecipientList = txtTo.Text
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

    Private Sub picClearBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClearBoard.Click
        txtMSGLog.Text = ""
        picClearBoard.Image = picClearBoardNormal.Image
    End Sub

    Private Sub picClearBoard_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClearBoard.MouseMove
        picClearBoard.Image = picClearBoardHover.Image
    End Sub

    Private Sub picClearBoard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClearBoard.MouseLeave
        picClearBoard.Image = picClearBoardNormal.Image
    End Sub

    Private Sub picClearBoard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClearBoard.MouseDown
        picClearBoard.Image = picClearBoardDown.Image
    End Sub

    Private Sub picContacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picContacts.Click

        Dim frmusers As New frmUsers
        If Not frmusers.ShowDialog() = DialogResult.OK Then
            txtTo.Text = ""
        Else
            txtTo.Text = frmusers.SelectedUser.Trim
            Dim reci As String
            For Each reci In frmusers.SelectedUser.Trim.Split(";")
                Me.AddRecipient(reci)
            Next

        End If
        frmusers.Dispose()

        picContacts.Image = picContactsNormal.Image
        tmrUsers_Tick(Me, New System.EventArgs)
        Me.CheckItemsAccordingToTextBox()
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

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        picSend_Click(sender, e)
    End Sub

    Private Sub txtNewMSG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewMSG.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            picSend_Click(sender, New EventArgs)
        End If
    End Sub

    Private Sub tmrRestoreVisualConfiguration_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRestoreVisualConfiguration.Tick
        tmrRestoreVisualConfiguration.Enabled = False
    End Sub

    Private Sub tmrUsers_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUsers.Tick
        tmrUsers.Enabled = False

        Dim i As Integer
        Dim strUsers As String = ""
        For Each i In lstUsers.CheckedIndices
            strUsers = strUsers & lstUsers.Items(i).ToString.Remove(0, 1) & ";"
        Next

        Me.GetFriends()

        Dim strUser As String
        Dim y As Integer
        For Each strUser In strUsers.Split(";")
            If Not strUser.Trim = "" Then
                For y = 0 To lstUsers.Items.Count - 1
                    If lstUsers.Items(y).ToString.Trim.ToLower.Remove(0, 1) = strUser.Trim.ToLower Then
                        lstUsers.SetItemChecked(y, True)
                    End If
                Next
            End If
        Next

        tmrUsers.Enabled = True
        If lstUsers.Items.Count = 0 Then
            lstUsers.Visible = False
        Else
            lstUsers.Visible = True
        End If

    End Sub

    Private Sub frmMainChat_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        AdsPanel.Location = New Point(CType((Me.Width - AdsPanel.Width) / 2 - 10, Int32), AdsPanel.Location.Y)
    End Sub

    Private Sub frmMainChat_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then
            tmrUsers.Enabled = False
            Return
        Else
            BuildRecipientsList()
            tmrUsers.Enabled = True
            tmrUsers_Tick(sender, e)
        End If
    End Sub

    Private Sub lstUsers_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstUsers.MouseUp
        BuildRecipientsList()
    End Sub

    Private Sub tmrRefreshBanner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefreshBanner.Tick
        Try
            AdsPanel.Navigate(AdsPanel.Url)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ChangeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeColorToolStripMenuItem.Click
        Dim strName As String = CType(lstUsers.SelectedItem, String)

        Dim strUser As String
        strUser = strName.Split("(")(0).Trim.ToLower.Remove(0, 1)
        Try
            Dim user As Users
            For Each user In usersAL
                If user.Name.ToLower.Trim = strUser Then
                    user.myColor = user.SetColor()
                    Exit For
                End If
            Next

        Catch ex As Exception
            Return
        End Try
    End Sub

    Private Sub lstUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUsers.SelectedIndexChanged
        If lstUsers.SelectedItem Is Nothing Then
            ChangeColorToolStripMenuItem.Enabled = False
        Else
            ChangeColorToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub AdsPanel_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles AdsPanel.Navigated
        If AdsPanel.Url.ToString.Trim.ToLower.StartsWith("about:blank") Then
        ElseIf AdsPanel.Url.ToString.Trim.Length < 5 Then
        ElseIf AdsPanel.Url.ToString.Trim.ToLower.StartsWith("http://www.ads-host.example/") Then
        ElseIf lastAdUpdate.AddSeconds(5) > Now Then
        Else
            Dim target As Uri = AdsPanel.Url
            If target.IsAbsoluteUri AndAlso (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
                Process.Start(target.ToString)
            End If
            AdsPanel.Navigate(strAdsServer)
            lastAdUpdate = Now
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtNewMSG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewMSG.KeyUp
        If e.KeyCode = Keys.Enter Then
            Exit Sub
        End If
        'only send status updates once (saves me 20 SvMSs which speeds up the app a bunch)
        If statusSent = True Then
            Exit Sub
        End If

        Dim t As New Thread(AddressOf UpdateStatus)
        t.Start()


    End Sub


    Private Sub UpdateStatus()
        Dim t As New Thread(AddressOf UpdatePriority)
        t.Start()


        Dim MISC(1) As String
        Dim Ref(1) As String
        Dim errorText As String = ""
        MISC(0) = ""
        Ref(0) = ""
        Dim recipient As String = txtTo.Text
        Dim strAction As String = ""
        Dim lastMSGFailed As Boolean = False

        If txtTo.Text.Trim = "" Then
            Exit Sub
        End If

        strAction = "!!@@##@@!!@@##"
        For Each i As String In txtTo.Text.Split(";")
            Try
                If SendMessage(GLServer.MessageTypeEnum.Chat, i, strAction, MISC, Ref, errorText) = 0 Then
                End If
            Catch ex As Exception
            End Try
        Next

        statusSent = True
    End Sub


    Private Sub tmrClearStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClearStatus.Tick
        lblStatus.Text = ""
        tmrClearStatus.Enabled = False

    End Sub
End Class
