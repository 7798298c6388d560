' Checks the server for pending messages for the configured user and device and reports the
' outcome only through events. The steps run in order: set up the service client, ask hasMessages,
' and only if it says yes call SecuredHandshake with the password. Any exception at a step raises
' CanNotConnect with its message and stops.
Imports Velriren.Config
Imports System.Net

Public Class clsFetcher

    Public Event ResultsArrived(ByRef DS As DataSet)
    Public Event NoMessagesArrived()
    Public Event CanNotConnect(ByVal messages As String)

    Public Sub Handshake()
        Dim DS As DataSet, srvProxy As System.Net.WebProxy
        Dim Srv As New GLServer.Messages

        Try

            Srv = New GLServer.Messages

            If Proxy.Trim <> "" Then
                srvProxy = New System.Net.WebProxy(Proxy)
                Srv.Proxy = srvProxy
            End If
            Srv.Timeout = 20000
            Srv.Url = GLServerURL
            DS = New DataSet
        Catch ex As Exception
            RaiseEvent CanNotConnect(ex.Message)
            Exit Sub
        End Try

        Try
            If Not Srv.hasMessages(Config.Username, Config.DeviceDescription) Then
                'we dont have messages so just do nothing
                RaiseEvent NoMessagesArrived()
                Exit Sub
            End If
        Catch ex As Exception
            RaiseEvent CanNotConnect(ex.Message)
            Exit Sub
        End Try
        Try
            DS = Srv.SecuredHandshake(Config.Username, Config.Password, Config.DeviceDescription)
            Try
                RaiseEvent ResultsArrived(DS)
            Catch ex As Exception
                RaiseEvent CanNotConnect(ex.Message)
                Exit Sub
            End Try
        Catch ex As Exception
            RaiseEvent CanNotConnect(ex.Message)
            Exit Sub
        End Try
        ' Reached only after ResultsArrived handlers return without error, so listeners get
        ' NoMessagesArrived after results too.
        RaiseEvent NoMessagesArrived()
    End Sub
End Class
