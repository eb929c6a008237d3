Imports Microsoft.Win32
Imports System.Text
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports Apowersoft.CommUtilities

''' <summary>
''' Shared settings store for the whole program: Read fills these fields from the INI file at
''' fileConfig and fixes what it finds, and Save writes them back. Nothing is instantiated, so every
''' caller sees the same values.
''' </summary>
Public Class Config
    
    ''' <summary>
    ''' Standard file dialog filter made of a display text and a pattern joined by a pipe. It lists
    ''' the same extensions as extensionSupportedFormatsForPlay, so a format added to one should
    ''' also be added to the other.
    ''' </summary>
    Public Shared filterSupportedFormatsForPlay As String = "All supported formats|*.mp3;*.mp2;*.mp1;*.ogg;*.flac;*.ac3;*.aac;*.oga;*.wav"
    Public Shared extensionSupportedFormatsForPlay() As String = New String() {".mp3", ".mp2", ".mp1", ".ogg", ".flac", ".ac3", ".aac", ".oga", ".wav"}

    ''' <summary>
    ''' The getter builds the same filter text on every call. The text is a series of
    ''' display/pattern pairs separated by pipes, so a dialog offers one entry per pair and the
    ''' first pair is selected by default.
    ''' </summary>
    Public Shared ReadOnly Property filterConvertVideo As String
        Get
            Return "All Support Formats|*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2;*.mov;*.qt;*.ogm;*.ogg;*.flv;*.f4v;*.avi;*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p;*.mpeg;*.mpg;*.dat;*.wmv;*.asf;*.vob;*.psp;*.vcd;*.mkv;*.swf;*.rmvb;*.dpg;*.ts;*.webm|" & _
                    "Youtube/Google/Myspace/Metacafe/Break/ Videos|*.flv|" & _
                    "MPEG-4 Media Files(*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2)|*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2;|" & _
                    "MPEG files(*.mpg;*.mpeg)|*.mpg;*.mpeg;|" & _
                    "Video CD files(*.dat;*.vcd)|*.dat;*.vcd;|" & _
                    "Windows Meida Video(*.wmv;*.asf)|*.wmv;*.asf;|" & _
                    "Flv files(*.flv)|*.flv;|" & _
                    "Flash files(*.swf)|*.swf;|" & _
                    "QuickTime Media files(*.mov;*.qt)|*.mov;*.qt;|" & _
                    "PSP files(*.psp)|*.psp;|" & _
                    "VOB files(*.vob)|*.vob;|" & _
                    "OGG Media Files(*.ogm;*.ogg)|*.ogm;*.ogg;|" & _
                    "AVI Video(*.avi)|*.avi;|" & _
                    "Music files(*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p)|*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p;|" & _
                    "All Files(*.*)|*.*;"
        End Get
    End Property

    ''' <summary>
    ''' Evaluates to the same path as defaultFolder, the Documents folder plus App.Name.
    ''' </summary>
    Public Shared Property MyDocuments As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & App.Name
    ''' <summary>
    ''' Application.UserAppDataPath ends in a version-numbered folder. Taking its parent drops that
    ''' segment, so the config, log and task files below survive version changes.
    ''' </summary>
    Public Shared Property UserAppDataPath As String = Directory.GetParent(Application.UserAppDataPath.ToString).ToString
    Public Shared Property fileConfig As String = UserAppDataPath & "\config.ini"
    Public Shared Property fileLog As String = UserAppDataPath & "\log.log"
    Public Shared Property fileReg As String = UserAppDataPath & "\reg"
    ''' <summary>
    ''' Unlike fileReg, this path sits beside the executable rather than in the per-user data
    ''' folder.
    ''' </summary>
    Public Shared Property fileRegFree As String = Application.StartupPath & "\reg"
    Public Shared Property fileTaskDownload As String = UserAppDataPath & "\taskDownload.xml"
    Public Shared Property fileTaskPlaylist As String = UserAppDataPath & "\taskPlaylist.xml"
    ''' <summary>
    ''' This is only a starting value. Read replaces it with a tmp folder inside the download output
    ''' folder.
    ''' </summary>
    Public Shared Property dirDownloadTemp As String = UserAppDataPath & "\tmp"
    Public Shared Property dirLang As String = Application.StartupPath & "\Lang"

    Private Shared defaultFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & App.Name

    Public Shared Property appLanguage As String = "English"
    Public Shared Property appExitConfirm As Boolean = True
    Public Shared Property appCloseToTray As Boolean = False
    Public Shared Property appShowAds As Boolean = True
    Public Shared Property appShowAdsDate As String = ""
    Public Shared Property downloadDeleteConfirm As Boolean = True
    Public Shared Property downloadPlaySoundCompleted As Boolean = True
    Public Shared Property playlistDeleteConfirm As Boolean = True

    ''' <summary>
    ''' Has no initial value. Read sets it from the INI file and falls back to defaultFolder when
    ''' the stored value is missing or empty.
    ''' </summary>
    Public Shared Property downloadOutputFolder As String
    Public Shared Property downloadAskOutputFormat As Boolean = True
    Public Shared Property downloadMaxCount As Integer = 4


    ''' <summary>
    ''' Declared as String but initialised with a number, which Visual Basic converts to the text
    ''' "0". playerVolume gets its initial value the same way.
    ''' </summary>
    Public Shared Property convertProfileID As String = 0
    Public Shared Property convertSampleRate As String = "44100"
    Public Shared Property convertBitrate As String = "256 KB"
    Public Shared Property convertChannels As String = "Stereo"
    Public Shared Property convertEncoder As String = "libmp3lame"
    Public Shared Property convertDeleteVideo As Boolean = True

    Public Shared Property playerVolume As String = 80

    ''' <summary>
    ''' Rectangle.Empty means no saved window position. Read leaves it empty when the stored
    ''' position does not fit on screen, and Save then writes an empty string.
    ''' </summary>
    Public Shared Property rectMainWindow As Rectangle = Rectangle.Empty

    ''' <summary>
    ''' Order matters here. The INI values are read first, then the folders are created, then the
    ''' window position is checked. An exception at any step skips every step after it, so those
    ''' fields keep their earlier values.
    ''' </summary>
    Public Shared Sub Read()
        Try
            ' The running version is passed as the fallback, so a missing key leaves
            ' App.AppVersion unchanged. Save never writes this key or Type.
            App.AppVersion = Utils.INI.GetINI("Main", "Version", App.AppVersion, fileConfig)
            App.AppType = Utils.INI.GetINI("Main", "Type", "", fileConfig)
            appLanguage = Utils.INI.GetINI("Main", "Language", "English", fileConfig)
            appExitConfirm = Utils.INI.GetINI("Main", "ExitConfirm", True, fileConfig)
            appCloseToTray = Utils.INI.GetINI("Main", "CloseToTray", False, fileConfig)
            appShowAds = Utils.INI.GetINI("Main", "ShowAds", True, fileConfig)
            ' When no date is stored, the current time as text is used.
            appShowAdsDate = Utils.INI.GetINI("Main", "ShowAdsDate", Now.ToString, fileConfig)
            downloadDeleteConfirm = Utils.INI.GetINI("Main", "DownloadDeleteConfirm", True, fileConfig)
            downloadPlaySoundCompleted = Utils.INI.GetINI("Main", "DownloadPlaySound", True, fileConfig)
            playlistDeleteConfirm = Utils.INI.GetINI("Main", "PlaylistDeleteConfirm", True, fileConfig)
            downloadOutputFolder = Utils.INI.GetINI("Main", "DownloadOutput", defaultFolder, fileConfig)
            downloadAskOutputFormat = Utils.INI.GetINI("Main", "AskOutputFormat", True, fileConfig)
            downloadMaxCount = Utils.INI.GetINI("Main", "DownloadMaxCount", 4, fileConfig)

            convertProfileID = Utils.INI.GetINI("Convert", "ProfileID", 0, fileConfig)
            convertSampleRate = Utils.INI.GetINI("Convert", "SampleRate", 44100, fileConfig)
            convertBitrate = Utils.INI.GetINI("Convert", "Bitrate", "256 KB", fileConfig)
            convertChannels = Utils.INI.GetINI("Convert", "Channels", "Stereo", fileConfig)
            convertEncoder = Utils.INI.GetINI("Convert", "Encoder", "libmp3lame", fileConfig)
            convertDeleteVideo = Utils.INI.GetINI("Convert", "DeleteVideo", True, fileConfig)

            ' The volume is kept as a string. Any stored text that is not numeric is replaced with
            ' 80.
            playerVolume = Utils.INI.GetINI("Player", "Volume", "80", fileConfig)
            If Not IsNumeric(playerVolume) Then
                playerVolume = 80
            End If

            rectMainWindow = Tools.getRectFromString(Utils.INI.GetINI("Rect", "MainWindow", "", fileConfig))

            ' An empty DownloadOutput entry in the file bypasses the GetINI fallback, so it is
            ' caught here.
            If downloadOutputFolder = "" Then
                downloadOutputFolder = defaultFolder
            End If

            ' The output folder must exist before the temp folder can be created inside it. A
            ' failure here, such as an invalid path, jumps to the Catch block.
            If Not Directory.Exists(downloadOutputFolder) Then Directory.CreateDirectory(downloadOutputFolder)

            ' The temp folder follows the output folder: it is the result of
            ' Tools.correctFolderPath with "tmp" appended directly after it.
            dirDownloadTemp = Tools.correctFolderPath(downloadOutputFolder) & "tmp"
            If Not Directory.Exists(dirDownloadTemp) Then Directory.CreateDirectory(dirDownloadTemp)

            If Not rectMainWindow.IsEmpty Then
                With rectMainWindow
                    Dim x As Integer = .X
                    Dim y As Integer = .Y
                    Dim w As Integer = .Width
                    Dim h As Integer = .Height
                    ' A negative coordinate is replaced by a centred one. With a screen width of
                    ' 1920 and w = 800, x becomes (1920 - 800) / 2 = 560.
                    If x < 0 Then x = (Var.screenWidth - w) / 2
                    If y < 0 Then y = (Var.screenHeight - h) / 2

                    ' A window that would extend past the right or bottom edge is dropped rather
                    ' than moved. For example, y = 500 and h = 700 on a screen height of 1080
                    ' gives 1200 > 1080, so the position becomes Empty. A window wider than the
                    ' screen also ends here, because centring it gives a negative x.
                    If x + w > Var.screenWidth Or y + h > Var.screenHeight Then
                        rectMainWindow = Rectangle.Empty
                    Else
                        rectMainWindow = New Rectangle(x, y, w, h)
                    End If
                End With
            End If

        Catch ex As Exception
            ' Errors are logged, not rethrown, so startup continues with whatever values were
            ' already assigned.
            Tools.log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes back every key that Read loads, except Version and Type in the Main section.
    ''' </summary>
    Public Shared Sub Save()
        Try
            Utils.INI.WriteINI("Main", "Language", appLanguage, fileConfig)
            Utils.INI.WriteINI("Main", "ExitConfirm", appExitConfirm, fileConfig)
            Utils.INI.WriteINI("Main", "CloseToTray", appCloseToTray, fileConfig)
            Utils.INI.WriteINI("Main", "ShowAds", appShowAds, fileConfig)
            Utils.INI.WriteINI("Main", "ShowAdsDate", appShowAdsDate, fileConfig)
            Utils.INI.WriteINI("Main", "DownloadDeleteConfirm", downloadDeleteConfirm, fileConfig)
            Utils.INI.WriteINI("Main", "DownloadPlaySound", downloadPlaySoundCompleted, fileConfig)
            Utils.INI.WriteINI("Main", "PlaylistDeleteConfirm", playlistDeleteConfirm, fileConfig)
            Utils.INI.WriteINI("Main", "DownloadOutput", downloadOutputFolder, fileConfig)
            Utils.INI.WriteINI("Main", "AskOutputFormat", downloadAskOutputFormat, fileConfig)
            Utils.INI.WriteINI("Main", "DownloadMaxCount", downloadMaxCount, fileConfig)

            Utils.INI.WriteINI("Convert", "ProfileID", convertProfileID, fileConfig)
            Utils.INI.WriteINI("Convert", "SampleRate", convertSampleRate, fileConfig)
            Utils.INI.WriteINI("Convert", "Bitrate", convertBitrate, fileConfig)
            Utils.INI.WriteINI("Convert", "Channels", convertChannels, fileConfig)
            Utils.INI.WriteINI("Convert", "Encoder", convertEncoder, fileConfig)
            Utils.INI.WriteINI("Convert", "DeleteVideo", convertDeleteVideo, fileConfig)

            Utils.INI.WriteINI("Player", "Volume", playerVolume, fileConfig)

            ' An empty string is written when no position is held. This matches the empty fallback
            ' Read uses for the same key.
            Dim strRect As String = ""
            If Not rectMainWindow.IsEmpty Then
                ' Stored as X,Y,Width,Height separated by commas, for example "560,140,800,600".
                strRect = String.Format("{0},{1},{2},{3}", rectMainWindow.X, rectMainWindow.Y, rectMainWindow.Width, rectMainWindow.Height)
            End If

            Utils.INI.WriteINI("Rect", "MainWindow", strRect, fileConfig)
        Catch ex As Exception
            ' A failed write is only logged. Keys written before the failure stay in the file, and
            ' the later ones are left at their old values.
            Tools.log(ex.ToString)
        End Try
    End Sub


End Class
