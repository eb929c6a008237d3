Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's files at a fresh temporary folder and does what the program's Startup
''' does; helps with media files, the program's modal windows, waiting on worker threads and a
''' local web server.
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
        Config.appShowAds = False
        VideoConverter.ReadProfile()
        Reg.Init()
        App.AV = New ApowersoftVideo.ApowersoftVideo
        ' The program finds its Lang folder beside the executable; the tests' host lives elsewhere.
        Lang.Languages = {New Lang.LanguageInfo With {.FileFullName = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lang", "English.xml")}}
        Return dir
    End Function

    ''' <summary>frmMain as the program creates and shows it, its trial reminder answered with Later.</summary>
    Public Function ShowMain() As frmMain
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        Dim forms As Object = GetType(frmMain).Assembly.GetType("YouTubeMusicConverter.My.MyProject").GetProperty("Forms", flags).GetValue(Nothing)
        Dim main As frmMain = forms.GetType().GetProperty("frmMain", flags).GetValue(forms)
        Answering(Of frmTrialReminder)(DialogResult.OK, Sub() main.Show())
        Return main
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers the first modal window of type T, after prepare has
    ''' set it up (and answered it, where answer is None); returns that window's text (a message
    ''' box's prompt), or Nothing if none showed.
    ''' </summary>
    Public Function Answering(Of T As Form)(answer As DialogResult, action As Action, Optional prepare As Action(Of T) = Nothing) As String
        Dim seen As String = Nothing
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f As T In Application.OpenForms.OfType(Of T)().ToArray()
                                           If f.Modal AndAlso f.Visible AndAlso seen Is Nothing Then
                                               If prepare IsNot Nothing Then prepare(f)
                                               Dim box As frmMessageBox = TryCast(f, frmMessageBox)
                                               seen = If(box IsNot Nothing, box.rtb.Text, f.Text)
                                               If answer <> DialogResult.None Then f.DialogResult = answer
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
            WaitUntil(Function() seen IsNot Nothing, 20)
        End Using
        Return seen
    End Function

    ''' <summary>Clicks a control as the mouse would, raising its Click event.</summary>
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Shows the control in a form of its own, so that it loads.</summary>
    Public Function Host(Of T As Control)(c As T) As T
        Dim f As New Form With {.ShowInTaskbar = False, .Size = New Size(700, 600)}
        c.Dock = DockStyle.Fill
        f.Controls.Add(c)
        f.Show()
        Application.DoEvents()
        Return c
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

    ''' <summary>Serves a folder with nginx on a free port of 127.0.0.1.</summary>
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
