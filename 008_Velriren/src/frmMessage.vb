''' <summary>
''' Reads and writes txtBody's Text directly, so the property stores no separate value of its own.
''' </summary>
Public Class frmMessage
    Public Property MessageText() As String
        Get
            Return txtBody.Text
        End Get

        Set(ByVal value As String)
            txtBody.Text = value
        End Set
    End Property
End Class
