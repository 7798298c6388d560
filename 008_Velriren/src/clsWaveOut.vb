Option Strict Off
Option Explicit On 

Imports System.Runtime.InteropServices

''' <summary>
''' Plays sound files through winmm and declares the waveIn recording calls, constants and
''' structures those calls take.
''' </summary>
Public Class clsWaveOut
    Const CALLBACK_FUNCTION As Integer = &H30000
    Const MM_WIM_DATA As Integer = &H3C0
    ''' <summary>
    ''' A set bit in WAVEHDR.dwFlags means the driver has finished with that buffer.
    ''' </summary>
    Const WHDR_DONE As Integer = 1
    Const GMEM_FIXED As Integer = &H0
    
    Public PortCloseWv As String
    Public PortOpenWv As String
    Public ConnectionWv As String

    ''' <summary>
    ''' Declare defaults to ANSI marshalling, matching the sndPlaySoundA entry point; path
    ''' characters outside the system code page do not survive.
    ''' </summary>
    Declare Function sndPlaySound Lib "winmm.dll" Alias "sndPlaySoundA" (ByVal lpszSoundName As String, ByVal uFlags As Integer) As Integer

    Private Declare Function waveInOpen& Lib "winmm.dll" (ByVal lphWaveIn As Long, ByVal uDeviceID As Long, lpFormat As WAVEFORMAT, ByVal dwCallback As Long, ByVal dwInstance As Long, ByVal dwFlags As Long)
    ''' <summary>
    ''' A header must be prepared before waveInAddBuffer and unprepared only after the driver hands
    ''' it back.
    ''' </summary>
    Private Declare Function waveInPrepareHeader& Lib "winmm.dll" (ByVal hWaveIn As Long, lpWaveInHdr As WAVEHDR, ByVal uSize As Long)
    Private Declare Function waveInReset& Lib "winmm.dll" (ByVal hWaveIn As Long)
    Private Declare Function waveInStart& Lib "winmm.dll" (ByVal hWaveIn As Long)
    Private Declare Function waveInStop& Lib "winmm.dll" (ByVal hWaveIn As Long)
    Private Declare Function waveInUnprepareHeader& Lib "winmm.dll" (ByVal hWaveIn As Long, lpWaveInHdr As WAVEHDR, ByVal uSize As Long)
    Private Declare Function waveInClose& Lib "winmm.dll" (ByVal hWaveIn As Long)
    Private Declare Function waveInGetDevCaps& Lib "winmm.dll" Alias "waveInGetDevCapsA" (ByVal uDeviceID As Long, lpCaps As WAVEINCAPS, ByVal uSize As Long)
    Private Declare Function waveInGetNumDevs& Lib "winmm.dll" ()
    ''' <summary>
    ''' The API writes into lpText, so pass a String already padded to uSize characters.
    ''' </summary>
    Private Declare Function waveInGetErrorText& Lib "winmm.dll" Alias "waveInGetErrorTextA" (ByVal err As Long, ByVal lpText As String, ByVal uSize As Long)

    Private Declare Function waveInAddBuffer& Lib "winmm.dll" (ByVal hWaveIn As Long, lpWaveInHdr As WAVEHDR, ByVal uSize As Long)
    ''' <summary>
    ''' Flags combine with Or, e.g. SND_ASYNC Or SND_NODEFAULT = &amp;H3. Without SND_ASYNC the call
    ''' blocks until the sound ends.
    ''' </summary>
    Public Function PlayWav(ByVal strPath As String, ByVal sndVal As sndConst)
        sndPlaySound(strPath, sndVal)
    End Function

    ''' <summary>
    ''' SND_SYNC is 0, so it adds nothing to an Or; SND_LOOP takes effect only together with
    ''' SND_ASYNC (&amp;H9).
    ''' </summary>
    Public Enum sndConst
        SND_ASYNC = &H1 '  play asynchronously
        SND_LOOP = &H8 '  loop the sound until next sndPlaySound
        SND_MEMORY = &H4 '  lpszSoundName points to a memory file
        SND_NODEFAULT = &H2 '  silence not default, if sound not found
        SND_NOSTOP = &H10 '  don't stop any currently playing sound
        SND_SYNC = &H0 '  play synchronously (default)
    End Enum
    ''' <summary>
    ''' Fields are marshalled in declaration order, so reordering or adding members changes the
    ''' layout winmm reads.
    ''' </summary>
    Public Structure WAVEFORMAT
        Public wFormatTag As Integer 'A number that indicates the format category of the waveform-audio data. For PCM, this member is 1, and the WAVEFORMATPCM structure is used instead of this structure
        Public nChannels As Integer 'The number of channels in the waveform-audio data. Mono data uses one channel and stereo data uses two channels.
        Public nSamplesPerSec As Long 'The sample rate, in samples per second (hertz).
        Public nAvgBytesPerSec As Long 'The required average data transfer rate, in bytes per second.
        Public nBlockAlign As Integer 'The block alignment, in bytes. The block alignment is the minimum atomic unit of data.
        Public wBitsPerSample As Integer 'The bits per sample for the wFormatTag format type. This member is not required for all formats; if wFormatTag is 0, this member should be 0
        Public cbSize As Integer 'The size of the extra format information, if wFormatTag is not 0. 
    End Structure
    Public Structure WAVEHDR
        Public lpData As Long 'The address of the waveform buffer.
        Public dwBufferLength As Long 'The length, in bytes, of the buffer.
        Public dwBytesRecorded As Long 'When the header is used with the waveInAddBuffer function, this member is specifies the number of bytes recorded
        Public dwUser As Long 'User data.
        Public dwFlags As Long 'Flags giving information about the buffer. The dwFlags member is a bitwise OR of zero or more of the following constant flags  WHDR_BEGINLOOP, WHDR_INQUEUE, WHDR_PREPARED, WHDR_DONE, WHDR_ENDLOOP 
        Public dwLoops As Long 'Number of times to play the loop. This member is used only when the buffer is used for output and is equal to or greater than 0.
        Public lpNext As Long 'reserved
        Public Reserved As Long 'reserved

    End Structure
    Public Structure WAVEINCAPS
        Public wMid As Integer '  manufacturer ID
        Public wPid As Integer '  product ID
        Public vDriverVersion As Long '  version of the driver
        Public szPname As String  '  product name (NULL terminated string)

        Public dwFormats As Long '  formats supported
        Public wChannels As Integer '  number of sources supported
    End Structure
End Class
