' Sends file contents to a server in two ways. UploadVDir issues an HTTP PUT of the raw bytes
' straight to the URL. Upload hands the bytes to the GLServer service, with the URL's last path
' segment as the file name and the configured proxy and server address. Each has a stream and a
' file-name overload, and all of them read the whole content into memory before sending. The
' UploadVDir overloads let web errors propagate, whereas the Upload overloads turn failures into
' False.
Imports Velriren.Config
Imports System.Net
Imports System.Windows.Forms

Public Class clsUploader

    Public Event FileLengthReceived(ByVal Len As Long)
    Public Event UploadStatusChanged(ByVal Len As Long)

    Public Function UploadVDir(ByRef IOStrm As System.IO.Stream, ByVal URL As String) As Boolean
        Dim bytearr() As Byte
        ' Create a HttpWebrequest object to the desired URL. 
        Dim rStrm As IO.Stream
        Dim hwrResponse As HttpWebResponse

        Try
            Dim IOR As New System.IO.BinaryReader(IOStrm)
            RaiseEvent FileLengthReceived(IOR.BaseStream.Length)
            bytearr = IOR.ReadBytes(Convert.ToInt32(IOR.BaseStream.Length))
            ' Closing the reader also closes IOStrm, so the caller's stream cannot be reused
            ' afterwards.
            IOR.Close()
            ' An empty stream returns False without any request being made.
            If bytearr.Length = 0 Then
                UploadVDir = False
                Exit Function
            End If
        Catch IOEX As System.IO.IOException
            Throw IOEX
        End Try
        Dim serverUri As New Uri(URL)
        Dim hwrequest As HttpWebRequest = WebRequest.Create(serverUri)
        hwrequest.Method = "PUT"
        hwrequest.SendChunked = True
        hwrequest.ContentLength = bytearr.Length
        '-- write a bytearray of data -- 
        Try
            rStrm = hwrequest.GetRequestStream()
        Catch webex As WebException
            Throw webex
            'It will jump to finally block
        Finally
            ' The body is written in Finally only when a request stream was obtained; if
            ' GetRequestStream failed, rStrm is Nothing and the WebException propagates.
            If rStrm IsNot Nothing Then
                rStrm.Write(bytearr, 0, bytearr.Length)
                rStrm.Close()
            End If
        End Try

        Try
            hwrequest.AllowAutoRedirect = True
            ' GetResponse throws a WebException for error status codes, so reaching True means the
            ' server accepted the PUT.
            hwrResponse = hwrequest.GetResponse()
            UploadVDir = True

        Catch webex As WebException
            Throw (webex)
        Finally
            If hwrResponse IsNot Nothing Then
                hwrResponse.Close()
            End If
        End Try

    End Function
    Public Function Upload(ByRef IOStrm As System.IO.Stream, ByVal URL As String) As Boolean
        Dim srvProxy As System.Net.WebProxy

        Dim Srv As New GLServer.Messages

        If Proxy.Trim <> "" Then
            srvProxy = New System.Net.WebProxy(Proxy)
            Srv.Proxy = srvProxy
        End If

        Srv.Url = GLServerURL

        Try

            Srv.Timeout = 250000

            '-- write a bytearray of data -- 
            Dim br As New IO.BinaryReader(IOStrm)
            Dim barr() As Byte = br.ReadBytes(br.BaseStream.Length)
            ' The file name is the text after the last "/", e.g. "a/b/save.dat" gives "save.dat";
            ' a URL without "/" is passed whole.
            Srv.UploadFile(barr, URL.Split("/")(URL.Split("/").Length - 1))
        Catch ex As Exception

            Return False

        End Try

        Return True

    End Function
    Public Function Upload(ByRef strFilename As String, ByVal URL As String) As Boolean
        Dim srvProxy As System.Net.WebProxy

        Dim Srv As New GLServer.Messages

        Srv.Url = GLServerURL

        If Proxy.Trim <> "" Then
            srvProxy = New System.Net.WebProxy(Proxy)
            Srv.Proxy = srvProxy
        End If

        '-- read the file into a stream --
        Dim strm As New IO.FileStream(strFilename, IO.FileMode.Open, System.IO.FileAccess.Read)
        ' The FileStream is opened before the Try, so a missing file throws to the caller.
        ' Exceptions from the stream overload are swallowed, giving the default False, and the
        ' file is closed on every path.
        Try
            Return Upload(strm, URL)

        Catch ex As Exception


        Finally
            strm.Close()
        End Try
    End Function
    Public Function UploadVDir(ByRef strFilename As String, ByVal URL As String) As Boolean
        Dim bytearr() As Byte
        ' Create a HttpWebrequest object to the desired URL. 
        Dim rStrm As IO.Stream
        Dim hwrResponse As HttpWebResponse

        '-- read the file into a stream --

        Try
            ' Open failures that are IOExceptions, including a missing file, show a message box
            ' and return False. Unlike the stream overload, an empty file is still sent and no
            ' length event is raised.
            Dim IOR As New IO.BinaryReader(IO.File.OpenRead(strFilename))
            bytearr = IOR.ReadBytes(Convert.ToInt32(IOR.BaseStream.Length))
            IOR.Close()
        Catch IOEX As System.IO.IOException
            MessageBox.Show(IOEX.ToString(), "File open failed")
            Return False
        End Try
        Dim serverUri As New Uri(URL)
        Dim hwrequest As HttpWebRequest = WebRequest.Create(serverUri)
        hwrequest.Method = "PUT"
        hwrequest.SendChunked = True
        hwrequest.ContentLength = bytearr.Length
        '-- write a bytearray of data -- 
        Try
            rStrm = hwrequest.GetRequestStream()
        Catch webex As WebException
            Throw webex
            'It will jump to finally block
        Finally
            If rStrm IsNot Nothing Then
                rStrm.Write(bytearr, 0, bytearr.Length)
                rStrm.Close()
            End If
        End Try

        Try
            hwrequest.AllowAutoRedirect = True
            hwrResponse = hwrequest.GetResponse()
            UploadVDir = True

        Catch webex As WebException
            Throw (webex)
        Finally
            If hwrResponse IsNot Nothing Then
                hwrResponse.Close()
            End If
        End Try

    End Function


End Class
