' Helpers shared across the forms: a lock-guarded log, file and folder operations, size and time
' formatting, resource streams, sounds and modal message boxes. Open, DeleteFile and
' PlaySound.DownloadCompleted report failures only through log, which drops its own errors. All
' three message-box methods go through the private show, which records the dialog's checkbox state
' in MessageBoxChecked after each box.
Imports System.IO
Imports System.Text

''' <summary>
''' Shared helpers of the program: the log, files and folders, sizes and times, embedded
''' resources, sounds and the program's own message boxes.
''' </summary>
Public Module Tools

    ''' <summary>
    ''' Serializes appends so lines from different threads don't collide on the shared log file.
    ''' </summary>
    Private ReadOnly logLock As New Object

    Public Sub log(ByVal text As String)
        ' Errors such as an unwritable Config.fileLog are dropped, so Catch blocks can call log
        ' without raising again.
        Try
            SyncLock logLock
                File.AppendAllText(Config.fileLog, Now & "  " & text & vbCrLf)
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a file, folder or link with the desktop's program for it; outside Windows through
    ''' xdg-open, since Mono's shell execute finds no handler there.
    ''' </summary>
    Public Sub Open(ByVal path As String)
        Try
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Backslashes become the native separator, and the quotes keep a path with spaces
                ' as one xdg-open argument.
                Process.Start(New ProcessStartInfo("xdg-open", """" & path.Replace("\"c, IO.Path.DirectorySeparatorChar) & """") With {.UseShellExecute = False})
            Else
                Process.Start(path)
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub OpenFolderAndSelectedFile(ByVal file As String)
        ' Only the containing folder opens; no file is selected in it. Backslashes are converted
        ' first so GetDirectoryName splits correctly on Unix.
        Open(IO.Path.GetDirectoryName(file.Replace("\"c, IO.Path.DirectorySeparatorChar)))
    End Sub

    Public Sub DeleteFile(ByVal file As String)
        Try
            ' An empty name or a missing file does nothing; a failed delete, e.g. of a file in
            ' use, is only logged.
            If file <> "" AndAlso IO.File.Exists(file) Then IO.File.Delete(file)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Function getTempFile(ByVal file As String) As String
        ' The suffix is appended, not swapped for the extension: "song.mp3" gives "song.mp3.tmp".
        Return file & ".tmp"
    End Function

    Public Function getNameFromTime() As String
        Return Now.ToString("yyyyMMddHHmmss")
    End Function

    Public Function getStringFromFile(ByVal file As String) As String
        If IO.File.Exists(file) Then Return IO.File.ReadAllText(file)
        Return ""
    End Function

    Public Sub writeStringToFile(ByVal file As String, ByVal text As String)
        IO.File.WriteAllText(file, text)
    End Sub

    ''' <summary>
    ''' 4660000 bytes with 2 decimals gives "4.44Mib".
    ''' </summary>
    Public Function FormatSizeFromByte(ByVal bytes As Double, ByVal decimals As Integer) As String
        Dim units As String() = {"B", "Kib", "Mib", "Gib", "Tib"}
        Dim i As Integer = 0
        ' Divides by 1024 until the value is below 1024 or the unit is Tib, the last one. For 1536
        ' bytes with 2 decimals, one division gives 1.5 in "Kib". The "#" places drop trailing
        ' zeros, so the result is "1.5Kib".
        While bytes >= 1024 AndAlso i < units.Length - 1
            bytes /= 1024
            i += 1
        End While
        Return Math.Round(bytes, decimals).ToString("0." & New String("#"c, Math.Max(decimals, 1))) & units(i)
    End Function

    ''' <summary>
    ''' 205 gives "03:25"; an hour or more gives "1:01:05".
    ''' </summary>
    Public Function FormatTimeFromSecondsToMMSS(ByVal seconds As Integer) As String
        Dim t As TimeSpan = TimeSpan.FromSeconds(Math.Max(seconds, 0))
        ' Hours come from TotalHours, not the Hours field, so a day or more doesn't wrap: 90000
        ' seconds gives "25:00:00".
        If t.TotalHours >= 1 Then Return String.Format("{0}:{1:00}:{2:00}", Math.Floor(t.TotalHours), t.Minutes, t.Seconds)
        Return String.Format("{0:00}:{1:00}", t.Minutes, t.Seconds)
    End Function

    ''' <summary>
    ''' "00:01:30" gives 90; "" gives 0.
    ''' </summary>
    Public Function FormatTimeFromHHMMSSToSeconds(ByVal text As String) As Integer
        Dim seconds As Integer = 0
        ' Each numeric part multiplies the total so far by 60, so "MM:SS" and plain seconds also
        ' work: "03:25" gives 205. A non-numeric part is skipped without that step, so "1:xx:05"
        ' gives 65.
        For Each part As String In text.Split(":"c)
            If IsNumeric(part) Then seconds = seconds * 60 + CInt(part)
        Next
        Return seconds
    End Function

    Public Class Regex
        ''' <summary>
        ''' Global qualification is needed because this class hides the framework's Regex name here;
        ''' no match gives an empty string.
        ''' </summary>
        Public Shared Function regGet(ByVal input As String, ByVal pattern As String) As String
            Return Global.System.Text.RegularExpressions.Regex.Match(input, pattern).Value
        End Function
    End Class

    Public Function RemoveInvalidChars(ByVal text As String) As String
        For Each c As Char In Path.GetInvalidFileNameChars()
            text = text.Replace(c, "")
        Next
        Return text.Trim()
    End Function

    Public Function correctFolderPath(ByVal folder As String) As String
        ' A folder ending in either separator is kept; otherwise a backslash is added, even on
        ' Unix: "C:\Music" gives "C:\Music\".
        If folder.EndsWith("\") OrElse folder.EndsWith(Path.DirectorySeparatorChar) Then Return folder
        Return folder & "\"
    End Function

    Public Function browseFolder(ByVal start As String) As String
        Using fbd As New FolderBrowserDialog
            fbd.SelectedPath = start
            If fbd.ShowDialog() = DialogResult.OK Then Return fbd.SelectedPath
        End Using
        Return ""
    End Function

    ''' <summary>
    ''' "560,140,800,600" gives that rectangle; "" or a malformed text gives Rectangle.Empty.
    ''' </summary>
    Public Function getRectFromString(ByVal text As String) As Rectangle
        Dim v As String() = text.Split(","c)
        ' A stored "0,0,0,0" also comes back equal to Rectangle.Empty, which frmMain_Load takes as
        ' no saved bounds.
        If v.Length <> 4 OrElse Not v.All(Function(s) IsNumeric(s)) Then Return Rectangle.Empty
        Return New Rectangle(CInt(v(0)), CInt(v(1)), CInt(v(2)), CInt(v(3)))
    End Function

    ''' <summary>
    ''' "400x300" (or "400,300") gives a Size of 400 by 300.
    ''' </summary>
    Public Function getRegionSize(ByVal text As String) As Size
        ' Parts beyond two are ignored ("400x300x2" gives 400 by 300); fewer than two parts or a
        ' non-number throws.
        Dim v As String() = text.Split("x"c, "X"c, ","c)
        Return New Size(CInt(v(0).Trim), CInt(v(1).Trim))
    End Function

    Public Function inArray(ByVal array As String(), ByVal value As String) As Boolean
        Return array IsNot Nothing AndAlso array.Contains(value)
    End Function

    Public Function GetResource(ByVal name As String) As Stream
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        ' Manifest names carry namespace prefixes, so the resource is matched by its ending; First
        ' throws when none matches.
        Dim resName As String = asm.GetManifestResourceNames().First(Function(n) n.EndsWith("." & name))
        Return asm.GetManifestResourceStream(resName)
    End Function

    Public Function GetStringFromStream(ByVal s As Stream) As String
        Using reader As New StreamReader(s)
            Return reader.ReadToEnd()
        End Using
    End Function

    Public Function GetStreamFromString(ByVal text As String) As Stream
        Return New MemoryStream(Encoding.UTF8.GetBytes(text))
    End Function

    ''' <summary>
    ''' The MD5 digest of the text as hexadecimal digits, cut to length.
    ''' </summary>
    Public Function Enc(ByVal text As String, ByVal length As Integer) As String
        Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            Dim hash As Byte() = md5.ComputeHash(Encoding.UTF8.GetBytes(text))
            Dim sb As New StringBuilder
            For Each b As Byte In hash
                sb.Append(b.ToString("x2"))
            Next
            ' MD5 gives 32 hex digits; a larger length returns all 32, and length 8 keeps the
            ' first four bytes.
            Return sb.ToString().Substring(0, Math.Min(length, sb.Length))
        End Using
    End Function

    Public Class PlaySound
        Public Shared Sub Question()
            Media.SystemSounds.Question.Play()
        End Sub

        Public Shared Sub Critical()
            Media.SystemSounds.Hand.Play()
        End Sub

        Public Shared Sub DownloadCompleted()
            Try
                Call New Media.SoundPlayer(My.Resources.download_complete).Play()
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub
    End Class

    Public Class messageBox
        ''' <summary>
        ''' The "don't ask" box of the last question that showed one.
        ''' </summary>
        Public Shared Property MessageBoxChecked As Boolean = False

        Private Shared Function show(ByVal style As messageBoxStyle, ByVal prompt As String, ByVal owner As Form, ByVal showCheckbox As Boolean, Optional ByVal topMost As Boolean = False) As DialogResult
            ' Every box goes through here, so MessageBoxChecked is also overwritten after error
            ' and info boxes; callers read it right after their showQueryMessagebox returns. Using
            ' disposes the dialog, which ShowDialog leaves undisposed on close.
            Using box As New frmMessageBox(style, prompt, showCheckbox, owner, topMost)
                Dim result As DialogResult = box.ShowDialog()
                MessageBoxChecked = box.Checked
                Return result
            End Using
        End Function

        Public Shared Sub showErrorMessagebox(ByVal prompt As String, ByVal owner As Form, ByVal topMost As Boolean)
            ' topMost is passed only for errors; Startup sets it with no owner because the main
            ' window doesn't exist yet.
            show(messageBoxStyle.Critical, prompt, owner, False, topMost)
        End Sub

        Public Shared Sub showInfoMessagebox(ByVal prompt As String, ByVal owner As Form)
            show(messageBoxStyle.Information, prompt, owner, False)
        End Sub

        Public Shared Function showQueryMessagebox(ByVal prompt As String, ByVal owner As Form, ByVal showCheckbox As Boolean) As DialogResult
            Return show(messageBoxStyle.Question, prompt, owner, showCheckbox)
        End Function

        Public Shared Sub showLogInfo(ByVal content As String, ByVal owner As Form, ByVal showClearButton As Boolean)
            Using frm As New frmLog(content, showClearButton)
                frm.ShowDialog(owner)
            End Using
        End Sub

        Public Shared Sub showFileInformation(ByVal file As String)
            Dim mi As New MediaInfoWrapper.MediaInfo(file)
            Dim size As String = mi.General(0).FileSize
            ' A numeric FileSize is shown in binary units; anything else appears as MediaInfo gave
            ' it. There is no Try here, so MediaInfo errors reach the caller.
            If IsNumeric(size) Then size = FormatSizeFromByte(CDbl(size), 2)
            Dim info As String = String.Format("{0}{1}{2}{1}{3}, {4}, {5}", file, vbCrLf, size, mi.General(0).Format, mi.General(0).PlayTimeString, mi.General(0).OveralBitRateString)
            showInfoMessagebox(info, Nothing)
        End Sub
    End Class
End Module
