Imports Velriren.Config
Imports System.Net

Public Class clsDownloader

    Public Event DownloadStatusChanged(ByVal value As Long)
    Public Event FileLengthReceived(ByVal Length As Long)

    ''' <summary>
    ''' Fetches the whole file in one web service call. The target file is created or truncated
    ''' before the call, so a failed download leaves an empty file behind.
    ''' </summary>
    Public Sub DownloadChunk(ByVal sURL As String, ByVal sFileName As String)


        Dim fStream As New IO.FileStream(sFileName, IO.FileMode.Create)
        Dim f_buffer As Byte()
        Dim webProxy As System.Net.WebProxy
        Dim Srv As New GLServer.Messages
        ' A blank Proxy setting means the default connection is used.
        If Proxy.Trim <> "" Then
            webProxy = New System.Net.WebProxy(Proxy)
            Srv.Proxy = webProxy
        End If

        Srv.Url = GLServerURL
        Try
            f_buffer = Srv.DownLoadFile(sURL)
            fStream.Write(f_buffer, 0, f_buffer.Length)
            fStream.Flush()
        Catch ex As Exception
            Throw ex
        Finally
            fStream.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Plain HTTP download in pieces of up to 1000 bytes, raising the running byte total after each
    ''' piece.
    ''' </summary>
    Public Sub DownloadChunkVDir(ByVal sURL As String, ByVal sFileName As String)

        Dim fStream As New IO.FileStream(sFileName, IO.FileMode.Create)
        Dim f_buffer(1000) As Byte

        ' length of the chunk to download 
        Dim l_ChunkLen As Integer
        Dim rp As System.Net.WebResponse

        ' build new request to the file 

        'Get the response to the request 
        Try

            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(sURL)
            rp = request.GetResponse()

            Dim iStream As IO.Stream = rp.GetResponseStream()
            ' ContentLength is -1 when the server sends no length, so handlers must allow for
            ' that.
            RaiseEvent FileLengthReceived(rp.ContentLength)
            Dim fLen As Long = 0

            ' get the stream from the response 
            ' now loop and get the data a chunk at a time 
            Do

                ' get a chunk 
                ' note this blocks until ChunkSize bytes are 
                ' returned or we've reached the end of the stream. 

                l_ChunkLen = iStream.Read(f_buffer, 0, 1000)

                ' write the data to the output file stream 

                fStream.Write(f_buffer, 0, l_ChunkLen)

                fLen += l_ChunkLen
                ' The last pass reads 0 bytes, so this event fires once more with an unchanged
                ' total. DoEvents below lets other UI handlers run while the download is still in
                ' progress.
                RaiseEvent DownloadStatusChanged(fLen)

                ' get the next chunk 
                Application.DoEvents()

            Loop While l_ChunkLen <> 0

            iStream.Flush()
            iStream.Close()
            fStream.Flush()
            fStream.Close()
            rp.Close()


        Catch ex As Exception
            Throw ex
        Finally
            ' Closing the response also closes its stream; both are already closed after a
            ' complete download.
            fStream.Close()
            If rp IsNot Nothing Then rp.Close()
        End Try
    End Sub


End Class
