Imports System.Security.Cryptography

''' <summary>
''' What the forms share: the one game add-in handler, the embedded resources, the calls that send
''' messages through the messages server, and the helpers for the configuration file.
''' </summary>
Module mdlHelper

    Public Const WM_QUERYENDSESSION As Integer = &H11

    ''' <summary>
    ''' The installed game add-ins; frmMain refreshes it at start and frmGames reads it.
    ''' </summary>
    Public CTLS As New CTLsHandler

    ''' <summary>
    ''' Set once frmGames has offered to download games, so the offer is made only once.
    ''' </summary>
    Public ConfirmToDownloadGames As Boolean = False

    ''' <summary>
    ''' The images, icons and sounds embedded in this program, such as the chat sound "im".
    ''' </summary>
    Public ResMan As New RuntimeResMan.ResourceManager(System.Reflection.Assembly.GetExecutingAssembly())

    ''' <summary>
    ''' The configuration's 128-bit key, derived from a passphrase that only names the file format.
    ''' </summary>
    Private ReadOnly ConfigKey As Byte() = New Rfc2898DeriveBytes("Velriren configuration file", System.Text.Encoding.ASCII.GetBytes("Velriren"), 1000).GetBytes(16)

    ''' <summary>
    ''' A messages server proxy set up as every call here is: proxy, timeout, Config.GLServerURL.
    ''' </summary>
    Friend Function MessagesServer() As GLServer.Messages
        Dim server As New GLServer.Messages
        If Config.Proxy.Trim <> "" Then
            server.Proxy = New System.Net.WebProxy(Config.Proxy)
        End If
        ' 20000 ms, 20 seconds.
        server.Timeout = 20000
        server.Url = Config.GLServerURL
        Return server
    End Function

    ''' <summary>
    ''' Sends a message from this user to every device of recipient. Returns the new message's id, or
    ''' 0 with the server's reason in errorText.
    ''' </summary>
    Public Function SendMessage(ByVal messageType As GLServer.MessageTypeEnum, ByVal recipient As String, ByVal subject As String, ByVal body() As String, ByVal additionalData() As String, ByRef errorText As String) As Long
        errorText = ""
        Try
            Return MessagesServer().SendMessage(messageType, recipient, subject, Config.Username, body, additionalData, Now.AddDays(30), 1)
        Catch ex As Exception
            errorText = ex.Message
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Sends a message from this user to one device of recipient. Returns the new message's id, or 0
    ''' with the server's reason in errorText.
    ''' </summary>
    Public Function SendMessageToDevice(ByVal messageType As GLServer.MessageTypeEnum, ByVal recipient As String, ByVal device As String, ByVal subject As String, ByVal body() As String, ByVal additionalData() As String, ByRef errorText As String) As Long
        errorText = ""
        Try
            Return MessagesServer().SendMessageToDevice(messageType, recipient, device, subject, Config.Username, body, additionalData, Now.AddDays(30), 1)
        Catch ex As Exception
            errorText = ex.Message
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Tells the server this device is the one in use, which also marks the user as online. Runs on
    ''' its own thread, so a failure is ignored; the next call tries again.
    ''' </summary>
    Public Sub UpdatePriority()
        Try
            MessagesServer().SetDevicePriority(Config.UID, Config.DeviceDescription)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Encrypts a configuration key or value with AES and the 128-bit configuration key; a new
    ''' random IV leads the Base64 text. Nothing encrypts as "".
    ''' </summary>
    Public Function EncryptString128Bit(ByVal plainText As String) As String
        Using cipher As Aes = Aes.Create()
            cipher.Key = ConfigKey
            Dim plain As Byte() = System.Text.Encoding.UTF8.GetBytes(If(plainText, ""))
            Dim encrypted As Byte() = cipher.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
            Return Convert.ToBase64String(cipher.IV.Concat(encrypted).ToArray())
        End Using
    End Function

    Public Function DecryptString128Bit(ByVal cipherText As String) As String
        Dim data As Byte() = Convert.FromBase64String(cipherText)
        Using cipher As Aes = Aes.Create()
            cipher.Key = ConfigKey
            cipher.IV = data.Take(16).ToArray()
            Return System.Text.Encoding.UTF8.GetString(cipher.CreateDecryptor().TransformFinalBlock(data, 16, data.Length - 16))
        End Using
    End Function

    ''' <summary>
    ''' Keeps letters, digits and spaces, then trims, as the wizard's key filters let only letters and
    ''' digits be typed: " Bob's  PC! " gives "Bobs  PC".
    ''' </summary>
    Public Function formatText(ByVal text As String) As String
        If text Is Nothing Then Return ""
        Return New String(text.Where(Function(c) Char.IsLetterOrDigit(c) OrElse c = " "c).ToArray()).Trim()
    End Function

    ''' <summary>
    ''' The folder of this program.
    ''' </summary>
    Public Function AppPath() As String
        Return IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    ''' <summary>
    ''' The system's proxy for the messages server (under Mono, http_proxy), or "" when it is reached
    ''' directly.
    ''' </summary>
    Public Function GetProxy() As String
        Dim server As New Uri(Config.GLServerURL)
        Dim proxy As Uri = System.Net.WebRequest.GetSystemWebProxy().GetProxy(server)
        If proxy Is Nothing OrElse proxy = server Then Return ""
        Return proxy.ToString()
    End Function

    ''' <summary>
    ''' Downloads the attachment stored on the server as fileId into Documents\Velriren\fileId, where
    ''' Save As finds it. Returns that path, or "" when the download fails.
    ''' </summary>
    Public Function GetAttachment(ByVal fileId As String, ByVal fileName As String) As String
        Dim path As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Velriren", fileId)
        Try
            Dim downloader As New clsDownloader
            downloader.DownloadChunk(fileId, path)
            Return path
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
