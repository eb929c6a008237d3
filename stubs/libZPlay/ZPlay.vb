' Stand-in for libZPlay.ZPlay, the wrapper of a native Windows player library, compiled into
' the program beside src/libZPlay. The sound device is not rebuilt: playback runs on a clock.
' The stream's sampling rate, channels and length are read from its bytes by Debian's ffprobe,
' fed on its standard input.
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
            If size > 1 AndAlso b(0) = &HB AndAlso b(1) = &H77 Then Return TStreamFormat.sfAC3
            ' An AAC ADTS header has the MPEG sync bits with layer 0; MPEG audio layers I to III are 3 to 1.
            If size > 1 AndAlso b(0) = &HFF AndAlso (b(1) And &HF6) = &HF0 Then Return TStreamFormat.sfAacADTS
            If text.StartsWith("ID3") OrElse (size > 1 AndAlso b(0) = &HFF AndAlso (b(1) And &HE0) = &HE0) Then Return TStreamFormat.sfMp3
            Return TStreamFormat.sfUnknown
        End Function

        ''' <summary>
        ''' buffered and managed are ignored in this stub, which probes the whole buffer once;
        ''' libZPlay uses them to choose how the stream's data is held and whether more can be
        ''' pushed to it later.
        ''' </summary>
        Public Function OpenStream(buffered As Boolean, managed As Boolean, data As Byte(), size As Long, format As TStreamFormat) As Boolean
            StopPlayback()
            info = New TStreamInfo()
            If format = TStreamFormat.sfAutodetect Then format = Detect(data, CInt(Math.Min(size, 12)))
            If format = TStreamFormat.sfUnknown Then Return Fail("Unsupported stream format: " & format.ToString())
            Dim values As New Dictionary(Of String, String)
            Dim start As New ProcessStartInfo("ffprobe", "-v error -select_streams a:0 -show_entries stream=codec_name,sample_rate,channels,bit_rate:packet=pts_time,duration_time -of default=nw=1 -") With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using p As Process = Process.Start(start)
                ' Fed on its own thread, as ffprobe writes a line for each packet while it reads.
                Dim feed As Threading.Tasks.Task = Threading.Tasks.Task.Run(
                    Sub()
                        Try
                            p.StandardInput.BaseStream.Write(data, 0, CInt(size))
                            p.StandardInput.Close()
                        Catch ex As IO.IOException ' ffprobe stops reading a stream it can't open
                        End Try
                    End Sub)
                ' One key=value a line; the last packet's pts_time and duration_time are kept.
                For Each line As String In p.StandardOutput.ReadToEnd().Split(ControlChars.Lf)
                    Dim pair As String() = line.Trim().Split("="c)
                    If pair.Length = 2 Then values(pair(0)) = pair(1)
                Next
                lastError = p.StandardError.ReadToEnd().Trim()
                feed.Wait()
            End Using
            If Not values.ContainsKey("sample_rate") OrElse Not values.ContainsKey("pts_time") Then Return Fail("No audio stream found. " & lastError)
            info.SamplingRate = CInt(values("sample_rate"))
            info.ChannelNumber = CInt(values("channels"))
            info.Bitrate = CInt(Val(values("bit_rate")))
            info.Description = values("codec_name")
            lengthMs = CLng((Val(values("pts_time")) + Val(values("duration_time"))) * 1000)
            info.Length.sec = CUInt(lengthMs \ 1000)
            info.Length.ms = CUInt(lengthMs Mod 1000)
            info.Length.samples = CUInt(lengthMs * info.SamplingRate \ 1000)
            lastError = ""
            Return True
        End Function

        Private Function Fail(message As String) As Boolean
            lastError = message
            lengthMs = 0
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
            ' format is ignored here: the target always comes from sec and ms, while libZPlay
            ' reads the field of time that format names, such as samples.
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
