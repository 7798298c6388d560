' Plays a WAV file through the Win32 PlaySound call; with only SND_FILENAME set, the call returns
' once playback ends.
Imports System.Runtime.InteropServices

Public Class Sound

    Private Const SND_FILENAME = &H20000 ' name is a file name
    Private Declare Auto Function PlaySound Lib "winmm.dll" ( _
            ByVal lpszSoundName As String, _
            ByVal hModule As Int32, _
            ByVal dwFlags As Int32) As Int32

    Public Shared Function PlayWav(ByVal fileFullPath As String) As Boolean
        Dim RES As Int32 = 0
        Try
            RES = PlaySound(fileFullPath, 0, SND_FILENAME)
        Catch
            'ignore 
        End Try
        ' Exceptions are swallowed and leave RES at zero, giving False.
        Return RES <> 0
    End Function

End Class
