' Stand-in for libZPlay.ZPlay, the wrapper of a native Windows player library, compiled into
' the program beside src/libZPlay. The sound device is not rebuilt: playback runs on a clock.
' The stream's format, sampling rate, channels and length are read from its bytes (MP3 frames,
' WAV headers).
Namespace libZPlay
    Public Enum TCallbackMessage
        MsgStop = 1
    End Enum

    Public Structure TStreamStatus
        Public fPlay As Boolean
    End Structure

    Public Class ZPlay
        Private ReadOnly clock As New Stopwatch()
        Private offsetMs As Long = 0
        Private lengthMs As Long = 0
        Private info As TStreamInfo
        Private lastError As String = ""
        Private volumeLeft As Integer = 100
        Private volumeRight As Integer = 100
        Private playing As Boolean = False

        Public Function GetFileFormat(file As String) As TStreamFormat
            Using fs As IO.FileStream = IO.File.OpenRead(file)
                Dim head(11) As Byte
                Return Detect(head, fs.Read(head, 0, head.Length))
            End Using
        End Function

        Private Shared Function Detect(b As Byte(), size As Integer) As TStreamFormat
            Dim text As String = Global.System.Text.Encoding.ASCII.GetString(b, 0, Math.Min(4, size))
            If text = "RIFF" Then Return TStreamFormat.sfWav
            If text = "OggS" Then Return TStreamFormat.sfOgg
            If text = "fLaC" Then Return TStreamFormat.sfFLAC
            If text.StartsWith("ID3") OrElse (size > 1 AndAlso b(0) = &HFF AndAlso (b(1) And &HE0) = &HE0) Then Return TStreamFormat.sfMp3
            Return TStreamFormat.sfUnknown
        End Function

        Public Function OpenStream(buffered As Boolean, managed As Boolean, data As Byte(), size As Long, format As TStreamFormat) As Boolean
            StopPlayback()
            info = New TStreamInfo()
            If format = TStreamFormat.sfAutodetect Then format = Detect(data, CInt(Math.Min(size, 12)))
            Select Case format
                Case TStreamFormat.sfMp3
                    If Not ReadMp3(data, size) Then Return Fail("No MPEG audio frame found in the stream.")
                Case TStreamFormat.sfWav
                    If Not ReadWav(data, size) Then Return Fail("The WAV stream has no fmt or data chunk.")
                Case Else
                    Return Fail("Unsupported stream format: " & format.ToString())
            End Select
            info.Length.sec = CUInt(lengthMs \ 1000)
            info.Length.ms = CUInt(lengthMs Mod 1000)
            info.Length.samples = CUInt(lengthMs * info.SamplingRate \ 1000)
            info.Description = format.ToString().Substring(2)
            lastError = ""
            Return True
        End Function

        Private Function Fail(message As String) As Boolean
            lastError = message
            lengthMs = 0
            Return False
        End Function

        Private Shared ReadOnly Mp3Bitrates As Integer(,) = {
            {0, 32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320},
            {0, 8, 16, 24, 32, 40, 48, 56, 64, 80, 96, 112, 128, 144, 160}}
        Private Shared ReadOnly Mp3Rates As Integer() = {44100, 48000, 32000}

        ''' <summary>Walks the Layer III frames after any ID3v2 tag, adding up their samples.</summary>
        Private Function ReadMp3(b As Byte(), size As Long) As Boolean
            Dim pos As Long = 0
            If size > 10 AndAlso b(0) = AscW("I"c) AndAlso b(1) = AscW("D"c) AndAlso b(2) = AscW("3"c) Then
                pos = 10 + ((CLng(b(6)) << 21) Or (CLng(b(7)) << 14) Or (CLng(b(8)) << 7) Or b(9))
            End If
            Dim samples As Long = 0, frames As Long = 0, bits As Long = 0
            While pos + 4 <= size
                If b(pos) <> &HFF OrElse (b(pos + 1) And &HE0) <> &HE0 Then
                    pos += 1
                    Continue While
                End If
                Dim version As Integer = (b(pos + 1) >> 3) And 3 ' 3 = MPEG1, 2 = MPEG2, 0 = MPEG2.5
                Dim layer As Integer = (b(pos + 1) >> 1) And 3 ' 1 = Layer III
                Dim bitrateIndex As Integer = b(pos + 2) >> 4
                Dim rateIndex As Integer = (b(pos + 2) >> 2) And 3
                If version = 1 OrElse layer <> 1 OrElse bitrateIndex = 0 OrElse bitrateIndex = 15 OrElse rateIndex = 3 Then
                    pos += 1
                    Continue While
                End If
                Dim rate As Integer = Mp3Rates(rateIndex) \ If(version = 3, 1, If(version = 2, 2, 4))
                Dim kbps As Integer = Mp3Bitrates(If(version = 3, 0, 1), bitrateIndex)
                Dim frameSamples As Integer = If(version = 3, 1152, 576)
                Dim length As Integer = (frameSamples \ 8) * kbps * 1000 \ rate + ((b(pos + 2) >> 1) And 1)
                If frames = 0 Then
                    info.SamplingRate = rate
                    info.ChannelNumber = If((b(pos + 3) >> 6) = 3, 1, 2)
                End If
                frames += 1
                samples += frameSamples
                bits += kbps
                pos += length
            End While
            If frames = 0 Then Return False
            info.Bitrate = CInt(bits \ frames) * 1000
            info.VBR = False
            lengthMs = samples * 1000 \ info.SamplingRate
            Return True
        End Function

        Private Function ReadWav(b As Byte(), size As Long) As Boolean
            Dim pos As Integer = 12
            Dim byteRate As Integer = 0
            While pos + 8 <= size
                Dim id As String = Global.System.Text.Encoding.ASCII.GetString(b, pos, 4)
                Dim chunk As Integer = BitConverter.ToInt32(b, pos + 4)
                If id = "fmt " Then
                    info.ChannelNumber = BitConverter.ToInt16(b, pos + 10)
                    info.SamplingRate = BitConverter.ToInt32(b, pos + 12)
                    byteRate = BitConverter.ToInt32(b, pos + 16)
                    info.Bitrate = byteRate * 8
                ElseIf id = "data" AndAlso byteRate > 0 Then
                    lengthMs = Math.Min(chunk, size - pos - 8) * 1000L \ byteRate
                    Return True
                End If
                pos += 8 + chunk + (chunk And 1)
            End While
            Return False
        End Function

        Public Function GetError() As String
            Return lastError
        End Function

        Public Function GetStreamInfo(ByRef streamInfo As TStreamInfo) As Boolean
            streamInfo = info
            Return True
        End Function

        Public Function GetPlayerVolume(ByRef left As Integer, ByRef right As Integer) As Boolean
            left = volumeLeft
            right = volumeRight
            Return True
        End Function

        Public Function SetPlayerVolume(left As Integer, right As Integer) As Boolean
            volumeLeft = left
            volumeRight = right
            Return True
        End Function

        Private Function PositionMs() As Long
            Return Math.Min(lengthMs, offsetMs + clock.ElapsedMilliseconds)
        End Function

        Public Function StartPlayback() As Boolean
            If lengthMs = 0 Then Return False
            offsetMs = 0
            clock.Restart()
            playing = True
            Return True
        End Function

        Public Function PausePlayback() As Boolean
            clock.Stop()
            Return True
        End Function

        Public Function ResumePlayback() As Boolean
            If playing Then clock.Start()
            Return playing
        End Function

        Public Function StopPlayback() As Boolean
            clock.Reset()
            offsetMs = 0
            playing = False
            Return True
        End Function

        Public Sub GetStatus(ByRef status As TStreamStatus)
            status.fPlay = playing AndAlso clock.IsRunning AndAlso PositionMs() < lengthMs
        End Sub

        Public Sub GetPosition(ByRef time As TStreamTime)
            Dim ms As Long = If(playing, PositionMs(), 0)
            time.sec = CUInt(ms \ 1000)
            time.ms = CUInt(ms Mod 1000)
            time.samples = CUInt(ms * info.SamplingRate \ 1000)
        End Sub

        Public Function Seek(format As TTimeFormat, ByRef time As TStreamTime, method As TSeekMethod) As Boolean
            If Not playing Then Return False
            Dim target As Long = time.sec * 1000L + time.ms
            If method = TSeekMethod.smFromEnd Then target = lengthMs - target
            If method = TSeekMethod.smFromCurrentForward Then target = PositionMs() + target
            If method = TSeekMethod.smFromCurrentBackward Then target = PositionMs() - target
            offsetMs = Math.Max(0, Math.Min(lengthMs, target))
            If clock.IsRunning Then clock.Restart() Else clock.Reset()
            Return True
        End Function
    End Class
End Namespace
