''' <summary>
''' Stand-in for the microphone recorder (Rec.clsRecorder); there is no sound device here, so it
''' records silence for the time between Record and Stop, as an 8 kHz, 8-bit mono WAV stream.
''' </summary>
Public Class clsRecorder
    Private Const SamplesPerSecond As Integer = 8000
    Private _started As Date
    Private _recorded As IO.MemoryStream

    Public Sub Record()
        _started = Now
        _recorded = Nothing
    End Sub

    Public Sub [Stop]()
        Dim samples As Integer = CInt((Now - _started).TotalSeconds * SamplesPerSecond)
        _recorded = New IO.MemoryStream
        Dim w As New IO.BinaryWriter(_recorded)
        w.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
        w.Write(36 + samples)
        w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
        w.Write(16)
        w.Write(CShort(1)) ' PCM
        w.Write(CShort(1)) ' one channel
        w.Write(SamplesPerSecond)
        w.Write(SamplesPerSecond) ' bytes per second
        w.Write(CShort(1)) ' block alignment
        w.Write(CShort(8)) ' bits per sample
        w.Write(Text.Encoding.ASCII.GetBytes("data"))
        w.Write(samples)
        w.Write(Enumerable.Repeat(CByte(128), samples).ToArray()) ' 8-bit silence
        _recorded.Position = 0
    End Sub

    ''' <summary>
    ''' The recording made by the last Stop, positioned at its start.
    ''' </summary>
    Public ReadOnly Property RecordedStream() As IO.Stream
        Get
            Return _recorded
        End Get
    End Property
End Class
