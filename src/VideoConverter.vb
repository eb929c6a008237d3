Imports System.Xml

Public Class VideoConverter
#Region "Variables and Const"
    ''' <summary>
    ''' Filled by ReadProfile, where each entry's position equals its ID, so Start's lookup
    ''' Profiles(args.ID) only works after ReadProfile has run.
    ''' </summary>
    Public Shared Profiles As profileInfo() = Nothing
#End Region
#Region "Classes"
    Public Class profileInfo
        Public Property ID As String = 0
        Public Property Name As String = ""
        Public Property ExtName As String = ""
        ''' <summary>
        ''' The four arrays hold the comma-separated option lists from formats.xml, split without
        ''' trimming each item.
        ''' </summary>
        Public Property SampleRates As String() = Nothing
        Public Property Bitrates As String() = Nothing
        Public Property Channels As String() = Nothing
        Public Property Encoders As String() = Nothing
    End Class

    ''' <summary>
    ''' Each default is read from Config when an instance is created, so a new convertArgs captures
    ''' the settings current at that moment.
    ''' </summary>
    Public Class convertArgs
        Public Property ID As String = Config.convertProfileID
        Public Property SampleRate As String = Config.convertSampleRate
        Public Property Bitrate As String = Config.convertBitrate
        Public Property Channel As String = Config.convertChannels
        Public Property Encoder As String = Config.convertEncoder
        Public Property DeleteVideo As Boolean = Config.convertDeleteVideo
    End Class

    Public Class Converter
#Region "Variables and Const"
        Private downloadItem As ctlDownloadItem = Nothing
        Private p As Process = Nothing
        ''' <summary>
        ''' The process id is kept apart from p so that Stop can still kill by id when using p
        ''' throws; -1 means no id was captured.
        ''' </summary>
        Private pid As String = -1
#End Region
        Public Sub New(item As ctlDownloadItem)
            downloadItem = item
        End Sub
        ''' <summary>
        ''' Blocks the calling thread until the encoder exits. ConvertStatus is set mainly by
        ''' OutputDataHandler on the stderr reader thread; this method only sets Error on exit code
        ''' 1 or a launch failure.
        ''' </summary>
        Public Sub Start()
            Try
                debug("Converting...")
                '' Converts
                Dim inputFile As String = downloadItem.DownloadedFullName
                ' Example: if correctFolderPath returns D:\out\ for an input of C:\dl\song.mp4 and
                ' the profile's ExtName is mp3, the output is D:\out\song.mp3.
                Dim outputfile As String = Tools.correctFolderPath(Config.downloadOutputFolder) + IO.Path.GetFileNameWithoutExtension(inputFile) + "." + Profiles(downloadItem.VideoConvertArgs.ID).ExtName
                downloadItem.ConvertedFullName = outputfile

                Dim chan As String = "2"
                ' Any value other than exactly "Mono", including blank, gives two channels.
                If downloadItem.VideoConvertArgs.Channel = "Mono" Then chan = "1"
                Dim args As String = ""
                With downloadItem.VideoConvertArgs
                    ' The digits matched in Bitrate get 000 appended, so a match of 128 becomes
                    ' -ab 128000. Input and output paths are quoted so that spaces survive.
                    args = String.Format("-i ""{4}"" -acodec {0} -ab {1}000 -ar {2} -ac {3} -vn -y ""{5}""", .Encoder, Tools.Regex.regGet(.Bitrate, "\d+"), .SampleRate, chan, inputFile, outputfile)
                End With
                Try
                    p = New Process
                    With p.StartInfo
                        .FileName = FFMpegName
                        .UseShellExecute = False
                        .RedirectStandardError = True
                        .RedirectStandardOutput = True
                        ' Stdin is redirected so Pause, Resume and Stop can write keys to the
                        ' encoder. Stderr carries the lines OutputDataHandler parses.
                        .RedirectStandardInput = True
                        .CreateNoWindow = True
                        .Arguments = args
                    End With
                    With p
                        ' The handler must be attached before BeginErrorReadLine, or early stderr
                        ' lines would not be delivered to it.
                        AddHandler .ErrorDataReceived, AddressOf OutputDataHandler
                        .Start()
                        ' The priority can only be set once the process is running, hence after
                        ' Start.
                        .PriorityClass = ProcessPriorityClass.BelowNormal
                        .BeginErrorReadLine()
                        Try
                            pid = p.Id
                        Catch ex As Exception
                        End Try
                        .WaitForExit()
                        Dim returnValue As Integer = p.ExitCode
                        .Close()
                        ' Only exit code 1 marks Error. Any other code leaves whatever status the
                        ' output handler last set, such as Complete.
                        If returnValue = 1 Then
                            downloadItem.ConvertStatus = ConvertStatus.Error
                        End If
                    End With
                Catch ex As Exception
                    downloadItem.ConvertStatus = ConvertStatus.Error
                    debug(ex.ToString)
                End Try
            Catch ex As Exception
                debug(ex.ToString)
            End Try
        End Sub
        ''' <summary>
        ''' Runs once per stderr line on a reader thread. A line starting with "size" updates
        ''' progress, "video:0kB" marks completion, and "Could" or "Unknown" marks an error.
        ''' </summary>
        Private Sub OutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As DataReceivedEventArgs)
            Try
                If Not String.IsNullOrEmpty(outLine.Data) Then
                    Dim info As String = outLine.Data.ToString.Trim
                    debug(info)
                    If info.StartsWith("frame") Or info.StartsWith("size") Or info.StartsWith("Could") Or info.StartsWith("video:0kB") Or info.StartsWith("Unknown") Then
                        '' Calculates current progress
                        If info.StartsWith("size") Then
                            ' Example: from "size=... time=00:01:30.50 ..." the inner pattern
                            ' stops at the dot, leaving 00:01:30, which
                            ' Tools.FormatTimeFromHHMMSSToSeconds turns into 90.
                            Dim now As String = Tools.FormatTimeFromHHMMSSToSeconds(Tools.Regex.regGet(Tools.Regex.regGet(info, "time=[\d\:]+"), "[\d\:]+"))
                            downloadItem.ConvertStatus = ConvertStatus.Converting
                            Dim total As String = downloadItem.totalDuration
                            If total > 0 Then
                                ' With now 90 and total 240 this is 37.5, rounded up to 38, giving
                                ' "38% size=...". A total of zero or less skips the percentage to
                                ' avoid dividing by zero.
                                Dim p As String = Math.Ceiling(now / total * 100)
                                downloadItem.convertOutputInfo = String.Format("{0}% {1}", p, info)
                            Else
                                downloadItem.convertOutputInfo = String.Format("{0}", info)
                            End If
                        End If
                        '' Finished
                        If info.StartsWith("video:0kB") Then
                            downloadItem.convertOutputInfo = String.Format("100% {0}", info)
                            downloadItem.ConvertStatus = ConvertStatus.Complete
                        End If
                        If info.StartsWith("Could") OrElse info.StartsWith("Unknown") Then
                            downloadItem.ConvertStatus = ConvertStatus.Error
                            downloadItem.convertOutputInfo = String.Format("{0}", info)
                        End If
                    End If
                End If
            Catch ex As Exception
                debug(ex.ToString)
            End Try
        End Sub
        ''' <summary>
        ''' Writes q repeatedly until the encoder exits, then kills it if it is still alive. If p
        ''' was already closed by Start, reading HasExited throws, and the catch tries to kill by
        ''' the saved pid instead. The Finally always sets Stopped, overwriting Complete or Error.
        ''' </summary>
        Public Sub [Stop]()
            Try
                Try
                    If p IsNot Nothing Then
                        While Not p.HasExited
                            p.StandardInput.Write("q")
                        End While
                        debug("ExitCoce: " & p.ExitCode)
                    End If
                    If p IsNot Nothing AndAlso Not p.HasExited Then
                        p.Kill()
                    End If
                Catch ex As Exception
                    Try
                        If pid > 0 Then
                            Process.GetProcessById(pid).Kill()
                            pid = -1
                        End If
                    Catch ex1 As Exception
                        debug(ex1.ToString)
                    End Try
                    debug(ex.ToString)
                End Try
            Finally
                downloadItem.ConvertStatus = ConvertStatus.Stopped
            End Try
        End Sub
        ''' <summary>
        ''' Returns True once "c" is written to the encoder's stdin. It returns False when no
        ''' process was started or the write throws, for example after Start has closed p.
        ''' </summary>
        Public Function Pause() As Boolean
            Try
                If p IsNot Nothing Then
                    p.StandardInput.Write("c")
                    Return True
                End If
            Catch ex As Exception
            End Try
            Return False
        End Function
        ''' <summary>
        ''' Same pattern as Pause, but writes a line break, with True meaning only that the write
        ''' succeeded.
        ''' </summary>
        Public Function [Resume]() As Boolean
            Try
                If p IsNot Nothing Then
                    p.StandardInput.Write(vbCrLf)
                    Return True
                End If
            Catch ex As Exception
            End Try
            Return False
        End Function
        ''' <summary>
        ''' Called from both the Start thread and the stderr reader thread. Each entry gets a
        ''' timestamp prefix and a trailing line break.
        ''' </summary>
        Public Sub debug(content As String)
            downloadItem.Logs.Append(Now & "  " & content & vbCrLf)
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Each /Format/FormatInfo node in the bundled formats.xml becomes the profile at index i with
    ''' ID i. The array grows by one per node. A missing child element throws, which is logged, and
    ''' the profiles read so far are kept. With no nodes, Profiles stays Nothing.
    ''' </summary>
    Public Shared Sub ReadProfile()
        Try
            Dim doc As New XmlDocument
            doc.Load(Tools.GetResource("formats.xml"))
            Dim nodes As XmlNodeList = doc.SelectNodes("/Format/FormatInfo")
            For i As Int16 = 0 To nodes.Count - 1
                ReDim Preserve Profiles(i)
                Profiles(i) = New profileInfo
                With Profiles(i)
                    .ID = i
                    .Name = nodes(i)("Name").InnerText.Trim
                    .ExtName = nodes(i)("ExtName").InnerText.Trim
                    .SampleRates = nodes(i)("AudioSampleRate").InnerText.Trim.Split(",")
                    .Bitrates = nodes(i)("AudioBitRate").InnerText.Trim.Split(",")
                    .Channels = nodes(i)("AudioChannels").InnerText.Trim.Split(",")
                    .Encoders = nodes(i)("AudioEncoder").InnerText.Trim.Split(",")
                End With
            Next
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
End Class
