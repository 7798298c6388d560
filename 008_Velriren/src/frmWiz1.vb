''' <summary>
''' First page of a configuration wizard, built as a form whose visible navigation is image picture
''' boxes standing in for the real buttons. On load, Back and Finish are turned off and the
''' instruction label is written from whichever buttons are still enabled. Next hides this page,
''' shows frmWiz2 modally and passes its result upward. Picture clicks are forwarded only when the
''' matching button is enabled. EnabledChanged handlers keep each picture's image and Enabled flag
''' matched to its button, and mouse handlers swap images copied from template picture boxes.
''' </summary>
Public Class frmWiz1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the page opened by Next; a new instance is created on every Next click and disposed
    ''' once its dialog returns.
    ''' </summary>
    Private WithEvents nextForm As frmWiz2

    Private Sub frmWiz1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Changing these flags raises the EnabledChanged handlers below, which swap in the
        ' disabled images. This must run before setText, which reads the flags.
        btnBack.Enabled = False : btnFinish.Enabled = False

        setText()
    End Sub

    Private Sub setText()
        ' The plain assignment resets the label, so repeated calls never duplicate lines. One line
        ' is then appended per enabled button. On load only Next is enabled, so the text is the
        ' intro, the Next line and the Cancel line.
        lblContents.Text = "This wizard will  guide you through the configuration" & vbCrLf & _
               "of the Velriren." & vbCrLf & vbCrLf & vbCrLf
        If btnNext.Enabled Then _
            lblContents.Text &= vbCrLf & "Click Next to continue the configuratin, or "
        If btnFinish.Enabled Then _
            lblContents.Text &= vbCrLf & "Click Finish to finish and save the configuratin, or "
        If btnBack.Enabled Then _
            lblContents.Text &= vbCrLf & " Back to return to the previous page, or "
        lblContents.Text &= vbCrLf & "Cancel to abort and exit the wizard"
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        nextForm = New frmWiz2
        ' Hides this page so only the next page shows; it is made visible again below whatever the
        ' next page returns.
        Me.Visible = False
        Dim res As DialogResult = nextForm.ShowDialog()
        ' Disposed here: under Mono a dialog left to the finalizer crashes the program.
        nextForm.Dispose()
        ' A result of No from the next page means return here, so this page stays open. Any other
        ' result, such as OK or Cancel, becomes this form's DialogResult, which also closes it
        ' when it was opened with ShowDialog.
        If res <> DialogResult.No Then Me.DialogResult = res
        Me.Visible = True
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
    End Sub

    'wizard navigation buttons

    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click
        ' The real button's Enabled flag decides whether the picture acts, so disabling a button
        ' is enough to block its picture too.
        If btnCancel.Enabled Then btnCancel_Click(sender, e)
    End Sub

    Private Sub picCancel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseDown
        ' Each visual state's image is copied from a separate template picture box rather than
        ' loaded from disk.
        picCancel.Image = picCancelClick.Image
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        ' Leaving or releasing both restore the normal image, so a press dragged off the picture
        ' does not stay drawn as pressed.
        picCancel.Image = picCancelNormal.Image
    End Sub

    Private Sub picCancel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseUp
        picCancel.Image = picCancelNormal.Image
    End Sub

    Private Sub picCancel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCancel.MouseMove
        picCancel.Image = picCancelHover.Image
    End Sub

    Private Sub picNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.Click
        If btnNext.Enabled Then btnNext_Click(sender, e)
    End Sub

    Private Sub picNext_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseDown
        picNext.Image = picNextClick.Image
    End Sub

    Private Sub picNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.MouseLeave
        picNext.Image = picNextNormal.Image
    End Sub

    Private Sub picNext_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseUp
        picNext.Image = picNextNormal.Image
    End Sub

    Private Sub picNext_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNext.MouseMove
        picNext.Image = picNextHover.Image
    End Sub

    Private Sub picBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack.Click
        If btnBack.Enabled Then btnBack_Click(sender, e)
    End Sub

    Private Sub picFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFinish.Click
        If btnFinish.Enabled Then btnFinish_Click(sender, e)
    End Sub

    'handles visiblity of wizard navigation buttons

    Private Sub btnFinish_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.EnabledChanged
        ' Runs on every change to the button's Enabled flag, including those made in Load. This
        ' keeps the picture's image and its own Enabled flag matching the button.
        If btnFinish.Enabled Then
            picFinish.Image = picFinishNormal.Image
        Else
            picFinish.Image = picFinishDisabled.Image
        End If
        picFinish.Enabled = btnFinish.Enabled
    End Sub

    Private Sub btnNext_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.EnabledChanged
        If btnNext.Enabled Then
            picNext.Image = picNextNormal.Image
        Else
            picNext.Image = picNextDisabled.Image
        End If
        picNext.Enabled = btnNext.Enabled
    End Sub

    Private Sub btnBack_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.EnabledChanged
        If btnBack.Enabled Then
            picBack.Image = picBackNormal.Image
        Else
            picBack.Image = picBackDisabled.Image
        End If
        ' Disabling the picture as well stops its mouse handlers from redrawing hover or pressed
        ' images over the disabled one.
        picBack.Enabled = btnBack.Enabled
    End Sub

    Private Sub picBack_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseDown
        picBack.Image = picBackDown.Image
    End Sub

    Private Sub picBack_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseMove
        picBack.Image = picBackHover.Image
    End Sub

    Private Sub picBack_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack.MouseUp
        picBack.Image = picBackNormal.Image
    End Sub

    Private Sub picBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack.MouseLeave
        picBack.Image = picBackNormal.Image
    End Sub

    ''' <summary>
    ''' Finish uses the same press, hover and normal image cycle as the other pictures, with images
    ''' taken from its own template picture boxes.
    ''' </summary>
    Private Sub picFinish_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseDown
        picFinish.Image = picFinishDown.Image
    End Sub
    Private Sub picFinish_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFinish.MouseLeave
        picFinish.Image = picFinishNormal.Image
    End Sub
    Private Sub picFinish_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseUp
        picFinish.Image = picFinishNormal.Image
    End Sub
    Private Sub picFinish_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFinish.MouseMove
        picFinish.Image = picFinishHover.Image
    End Sub
End Class
