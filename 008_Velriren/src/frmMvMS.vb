Public Class frmMvMS

#Region "Class Variables"
    Private RecorderObj As Rec.clsRecorder
    Private StartTime As Date
    Const MaxAllowedRecord As Int32 = 20
    Private selectedUser As String
#End Region

#Region "Form Events"
    Private Sub frmMvMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ask user for destination :
        Dim dlg As New frmUsers
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' If user selected 
            selectedUser = dlg.SelectedUser.Split(";"c)(0)
            ' Start working : Start a recording 
            RecorderObj = New Rec.clsRecorder
            StartTime = Now
            RecorderObj.Record()
            Me.Timer1.Enabled = True
            Me.PB.Maximum = MaxAllowedRecord
            Me.PB.Value = 0
        Else
            Me.Close()
        End If
        dlg.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' User want to end recording and send the message 
        Timer1.Enabled = False
        Button1.Enabled = False
        lblRecording.Text = "Sending.."
        ' Repaint now so "Sending.." shows before the upload blocks the UI thread.
        Me.Refresh()

        StopRecorder()

    End Sub

    Private Sub StopRecorder()
        RecorderObj.Stop()
        ' Upload recorded sound to the server 
        Dim uploader As New clsUploader

        ' The machine name plus the current ticks keeps file names distinct between machines and
        ' between recordings.
        Dim fn As String = Environment.MachineName & Now.Ticks & ".wav"
        Try
            uploader.Upload(RecorderObj.RecordedStream, fn)
        Catch ex As System.Exception
            MsgBox("Can not send message: " & ex.Message, MsgBoxStyle.Critical)
            uploader = Nothing
            Me.Close()
            Exit Sub
        End Try

        ' On Success : Send message to the desired user :
        Dim err, Body(0) As String
        Body(0) = ""
        Dim Files(0) As String
        Files(0) = fn
        ' A result of zero or less means failure, with the reason in err.
        If mdlHelper.SendMessage(GLServer.MessageTypeEnum.SvMS, Me.selectedUser, "Voice message", Body, Files, err) <= 0 Then
            MsgBox("Unable to send message to " & selectedUser & ": " & err, MsgBoxStyle.Critical)
        End If

        uploader = Nothing
        ' Close form 
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Elapsed wall-clock time decides when to stop, not the tick count. For example, a start
        ' at 10:00:00 stops on the first tick after 10:00:20.
        If StartTime.AddSeconds(MaxAllowedRecord).CompareTo(Now) < 0 Then
            'End record 
            Timer1.Enabled = False
            Button1.Enabled = False
            lblRecording.Text = "Sending.."
            Me.Refresh()

            StopRecorder()
        End If
        ' The value stops at the Maximum of 20, one step per one-second tick.
        If PB.Value < PB.Maximum Then
            PB.Value += 1
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The WM_QUERYENDSESSION message is sent when the user chooses to end the session 
        ' or when an application calls one of the system shutdown functions. 
        If m.Msg = WM_QUERYENDSESSION Then
        End If
        MyBase.WndProc(m)
    End Sub
#End Region

End Class
