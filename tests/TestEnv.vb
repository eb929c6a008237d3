Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's files at a fresh temporary folder, loads the output profiles, and helps
''' with media files, waiting on worker threads and a local web server.
''' </summary>
Public Module TestEnv
    Public Function Setup() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ymc-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Config.fileLog = Path.Combine(dir, "log.log")
        Config.fileConfig = Path.Combine(dir, "config.ini")
        Config.fileTaskDownload = Path.Combine(dir, "taskDownload.xml")
        Config.fileTaskPlaylist = Path.Combine(dir, "taskPlaylist.xml")
        Config.downloadOutputFolder = Path.Combine(dir, "out")
        Config.dirDownloadTemp = Path.Combine(dir, "out", "tmp")
        Directory.CreateDirectory(Config.dirDownloadTemp)
        Config.downloadAskOutputFormat = False
        Config.downloadDeleteConfirm = True
        Config.playlistDeleteConfirm = True
        VideoConverter.ReadProfile()
        Reg.Init()
        Return dir
    End Function

    ''' <summary>Pumps the UI messages until the condition holds or the time runs out.</summary>
    Public Function WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 30) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        While Not condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>Makes a media file with ffmpeg: a video with sound (.mp4) or sound alone.</summary>
    Public Function MakeMedia(file As String, seconds As Integer) As String
        Dim video As String = If(file.EndsWith(".mp4"), "-f lavfi -i testsrc=size=160x120:rate=10:duration=" & seconds & " -c:v libx264 -preset ultrafast -movflags +faststart ", "")
        RunFfmpeg(String.Format("-y -f lavfi -i sine=frequency=440:duration={0} {1}""{2}""", seconds, video, file))
        Return file
    End Function

    Public Sub RunFfmpeg(args As String)
        Using p As Process = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -nostdin " & args) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Serves a folder with nginx on a free port of 127.0.0.1; returns its address.</summary>
    Public Class LocalSite
        Implements IDisposable
        Private ReadOnly run As String
        Public ReadOnly Property Address As String

        Public Sub New(root As String)
            run = Path.Combine(root, "run")
            Directory.CreateDirectory(run)
            Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            listener.Start()
            Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
            listener.Stop()
            File.WriteAllText(Path.Combine(run, "nginx.conf"), String.Format("pid {0}/nginx.pid; error_log {0}/error.log; events {{}} http {{ types {{ video/mp4 mp4; text/xml xml; text/plain txt; }} access_log off; client_body_temp_path {0}; server {{ listen 127.0.0.1:{1}; root {2}; }} }}", run, port, root))
            Nginx("")
            Address = "http://127.0.0.1:" & port & "/"
            WaitUntil(Function() File.Exists(Path.Combine(run, "nginx.pid")), 10)
        End Sub

        Private Sub Nginx(args As String)
            Using p As Process = Process.Start(New ProcessStartInfo("nginx", String.Format("-p {0} -c {0}/nginx.conf -e {0}/error.log {1}", run, args)) With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Nginx("-s stop")
        End Sub
    End Class
End Module
