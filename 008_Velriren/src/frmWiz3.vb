''' <summary>
''' Collects the name and type under which this machine is known, plus a few display and startup
''' options, then saves them to Config and closes with OK. On load it offers any names already
''' known: the saved description and, for a returning user, the names the server lists for
''' Config.Username. Otherwise it shows only the text box and type list for entering a new name.
''' Finish registers a typed name with the server, or else takes the list's text, and stays open
''' with a message on any failure. Cancel deletes the config file and Back returns No, while the
''' picture controls act as skinned copies of the buttons, following their enabled state and
''' forwarding clicks.
''' </summary>
Public Class frmWiz3

    ''' <summary>
    ''' Set by txtDeviceName_KeyDown and read by txtDeviceName_KeyPress for the same keystroke,
    ''' because only KeyPress can swallow the character through Handled.
    ''' </summary>
    Private IgnoreKey As Boolean = False
    ''' <summary>
    ''' Read in Load, so the caller must set it before the form is first shown; True skips the
    ''' server lookup of existing devices and disables Back.
    ''' </summary>
    Public IsNewUser As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel discards the whole stored configuration, not just this page's choices, because
        ' the file is deleted before the Cancel result is reported.
        Config.DeleteConfigFile()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' No, rather than Cancel, tells the caller the user went back, and the config file is left
        ' in place.
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub frmWiz3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These four texts are matched literally in btnFinish_Click to pick the numeric type code,
        ' so a change here must be made there too.
        cmbDeviceType.cmb.Items.Add("Desktop")
        cmbDeviceType.cmb.Items.Add("Laptop")
        cmbDeviceType.cmb.Items.Add("Smart Phone")
        cmbDeviceType.cmb.Items.Add("PDA")

        ' DropDown, not DropDownList, lets the user type into the list as well; Items is cleared
        ' so only the entries added below appear.
        cmbDeviceName.cmb.DropDownStyle = ComboBoxStyle.DropDown
        cmbDeviceName.cmb.Items.Clear()

        ' Normalized to an empty string so the Trim check below cannot fail on Nothing.
        If Config.DeviceDescription Is Nothing Then
            Config.DeviceDescription = ""
        End If
        ' Reads as (Trim = "") = False, meaning a non-blank saved name. With one, the page becomes
        ' pick-only: the text box and type list are hidden, and the saved name becomes the first
        ' item and is selected. Finish then takes the list branch as long as the hidden text box
        ' is empty.
        If Config.DeviceDescription.Trim = "" = False Then
            lblDeviceName.Visible = False
            lblDeviceType.Visible = False

            cmbDeviceName.cmb.Items.Add(Config.DeviceDescription)
            cmbDeviceName.cmb.SelectedIndex = 0

            txtDeviceName.Visible = False
            cmbDeviceType.Visible = False

            lblExample.Visible = False
            lblDeviceNameText.Visible = False
        End If

        If IsNewUser = False Then
            Dim server As New GLServer.Messages
            ' An empty Config.Proxy leaves the client's own proxy setting untouched.
            If Config.Proxy <> "" Then
                Dim WebProxy As System.Net.WebProxy = New System.Net.WebProxy(Config.Proxy)
                server.Proxy = WebProxy
            End If
            server.Timeout = 20000
            server.Url = Config.GLServerURL
            Dim myDS As New DataSet

            ' If the call throws, myDS keeps the empty DataSet created above, so the Tables.Count
            ' check skips the fill and the list keeps only what was added earlier.
            Try
                myDS = server.GetAllDevices(Config.Username)
            Catch ex As Exception
                MsgBox("Unable to get the devices list", MsgBoxStyle.Critical)
            End Try

            If myDS IsNot Nothing AndAlso myDS.Tables.Count > 0 Then
                Dim dr As System.Data.DataRow
                For Each dr In myDS.Tables(0).Rows
                    ' Only the first column of each row in the first table is used as a device
                    ' name.
                    cmbDeviceName.cmb.Items.Add(dr(0))
                Next
            End If
            ' The list is empty when there is no saved name and the server returned no rows or
            ' failed; the list and its label are then hidden and the second title picture replaces
            ' the first.
            If cmbDeviceName.cmb.Items.Count = 0 Then
                cmbDeviceName.Visible = False
                lblDeviceName.Visible = False
                picTitle1.Visible = False
                picTitle2.Visible = True
            End If
        Else
            ' A new user has no devices to pick from, so only the new-name controls and the second
            ' title remain, and Back is disabled.
            picTitle2.Visible = True
            picTitle1.Visible = False
            cmbDeviceName.Visible = False
            lblDeviceName.Visible = False
            btnBack.Enabled = False
            cmbDeviceName.Visible = False
            lblDeviceName.Visible = False
        End If
        ' Next is disabled whichever branch ran, and btnNext_EnabledChanged mirrors the change on
        ' picNext.
        btnNext.Enabled = False
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        ' The designer's OK result of btnFinish would close the wizard on every return below; it is
        ' set again at the end, once the configuration is saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.None
        ' The cleaned text is written back before the blank test, so what is registered and saved
        ' is the formatted name.
        txtDeviceName.Text = formatText(txtDeviceName.Text)
        ' A typed name wins over any list choice: it is registered with the server first and saved
        ' to Config only when registration reports success.
        If txtDeviceName.Text.Trim = "" = False Then
            Dim server As New GLServer.Messages
            If Config.Proxy <> "" Then
                Dim WebProxy As System.Net.WebProxy = New System.Net.WebProxy(Config.Proxy)
                server.Proxy = WebProxy
            End If
            server.Timeout = 20000
            server.Url = Config.GLServerURL
            Dim myDS As New DataSet
            Dim errMsg As String = ""
            Dim devType As Short
            ' These strings must match the items added in Load exactly. Desktop 3, Laptop 4, Smart
            ' Phone 1 and PDA 2 are the codes sent to the server; with no type chosen it stays 0.
            Select Case CStr(cmbDeviceType.cmb.SelectedItem)
                Case "Desktop"
                    devType = 3
                Case "Laptop"
                    devType = 4
                Case "Smart Phone"
                    devType = 1
                Case "PDA"
                    devType = 2
            End Select
            Try
                ' A False result or an exception both leave DialogResult at None, so the form
                ' stays open for another try.
                If server.RegisterDevice(Config.Username, txtDeviceName.Text, devType, 1, errMsg) = False Then
                    MsgBox("Unable to register this device name. Please select a different one", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    Config.DeviceDescription = txtDeviceName.Text
                End If
            Catch ex As Exception
                MsgBox("Unable to get the devices list", MsgBoxStyle.Critical)
                Exit Sub
            End Try
        Else
            ' The list's text is the picked item or the name typed into it.
            If cmbDeviceName.cmb.Text.Trim <> "" Then
                Config.DeviceDescription = cmbDeviceName.cmb.Text
            Else
                MsgBox("Please specify the name for this computer", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        ' The options below are saved in the same Config.Save call as the device name; the three
        ' chat settings get fixed values rather than values read from the form.
        If chkRightToLeft.Checked = True Then
            Config.RTL = True
        Else
            Config.RTL = False
        End If
        Config.ChatAlwaysOnTop = False
        Config.ChatEnableSound = True
        Config.ChatPopWhenNewMSGArrive = True
        Config.AutoStartWithWindows = chkAutoStart.Checked
        Config.Save()
        ' Set here, only after the save, for both btnFinish and picFinish_Click, which calls this
        ' handler directly.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub txtDeviceName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Together with txtDeviceName_KeyPress, limits typing to letter keys and Backspace.
    ''' </summary>
    Private Sub txtDeviceName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Example: A has KeyValue 65 and Z has 90, so letters pass. A digit such as 5 (KeyValue
        ' 53) or a space (32) is flagged and its character dropped in KeyPress. Backspace is let
        ' through so text can still be deleted.
        If e.KeyValue > 64 AndAlso e.KeyValue < 91 OrElse e.KeyValue = Keys.Back Then
            IgnoreKey = False
        Else
            IgnoreKey = True
        End If
    End Sub

    ''' <summary>
    ''' Setting Handled stops the character reaching the text box, while keys that produce no
    ''' character, such as arrows, raise no KeyPress and keep working.
    ''' </summary>
    Private Sub txtDeviceName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If IgnoreKey = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Each picture forwards its click only while the matching button is enabled, so the image
    ''' buttons obey the same enabled state as the real ones.
    ''' </summary>
    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        If btnCancel.Enabled = True Then
            btnCancel_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' The mouse handlers swap in images held by other picture controls: pressed on MouseDown,
    ''' hover on MouseMove, and normal on MouseUp and MouseLeave.
    ''' </summary>
    Private Sub picCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown
        picCancel.Image = picCancelClick.Image
    End Sub
    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = picCancelNormal.Image
    End Sub
    Private Sub picCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseUp
        picCancel.Image = picCancelNormal.Image
    End Sub
    Private Sub picCancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseMove
        picCancel.Image = picCancelHover.Image
    End Sub
    Private Sub picNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNext.Click
        If btnNext.Enabled = True Then
            btnNext_Click(sender, e)
        End If
    End Sub
    Private Sub picNext_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseDown
        picNext.Image = picNextClick.Image
    End Sub
    Private Sub picNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNext.MouseLeave
        picNext.Image = picNextNormal.Image
    End Sub
    Private Sub picNext_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseUp
        picNext.Image = picNextNormal.Image
    End Sub
    Private Sub picNext_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseMove
        picNext.Image = picNextHover.Image
    End Sub
    Private Sub picBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBack.Click
        If btnBack.Enabled = True Then
            btnBack_Click(sender, e)
        End If
    End Sub
    Private Sub picFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFinish.Click
        If btnFinish.Enabled = True Then
            btnFinish_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' The EnabledChanged handlers keep each picture's image and Enabled in step with its button,
    ''' so other code only needs to enable or disable the real buttons.
    ''' </summary>
    Private Sub btnFinish_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.EnabledChanged
        If btnFinish.Enabled = True Then
            picFinish.Image = picFinishNormal.Image
        Else
            picFinish.Image = picFinishDisabled.Image
        End If
        picFinish.Enabled = btnFinish.Enabled
    End Sub
    Private Sub btnNext_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.EnabledChanged
        If btnNext.Enabled = True Then
            picNext.Image = picNextNormal.Image
        Else
            picNext.Image = picNextDisabled.Image
        End If
        picNext.Enabled = btnNext.Enabled
    End Sub
    Private Sub btnBack_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.EnabledChanged
        If btnBack.Enabled = True Then
            picBack.Image = picBackNormal.Image
        Else
            picBack.Image = picBackDisabled.Image
        End If
        picBack.Enabled = btnBack.Enabled
    End Sub
    Private Sub picBack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseDown
        picBack.Image = picBackDown.Image
    End Sub
    Private Sub picBack_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseMove
        picBack.Image = picBackHover.Image
    End Sub
    Private Sub picBack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseUp
        picBack.Image = picBackNormal.Image
    End Sub
    Private Sub picBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBack.MouseLeave
        picBack.Image = picBackNormal.Image
    End Sub
    Private Sub picFinish_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseDown
        picFinish.Image = picFinishDown.Image
    End Sub
    Private Sub picFinish_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFinish.MouseLeave
        picFinish.Image = picFinishNormal.Image
    End Sub
    Private Sub picFinish_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseUp
        picFinish.Image = picFinishNormal.Image
    End Sub
    Private Sub picFinish_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseMove
        picFinish.Image = picFinishHover.Image
    End Sub

    ''' <summary>
    ''' Next has no action here; Load disables it, and picNext only forwards to this handler while
    ''' it is enabled.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

    End Sub
End Class
