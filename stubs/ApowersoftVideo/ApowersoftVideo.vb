' Stand-in for the maker's video-site library ApowersoftVideo, whose sites can't be had: it
' works against a local video site, a folder served over HTTP with catalog.xml
' (<catalog><video id="" title="" duration="" file=""/></catalog>), whose address is the
' setting VideoSite of the program's .config file.
Imports System.Configuration
Imports System.Xml

Namespace ApowersoftVideo
    Public Class ApowersoftVideo
        Public Shared Property ShowImage As Boolean = True
        Public Shared Property SiteAddress As String = ConfigurationManager.AppSettings("VideoSite")

        Public ReadOnly Property AllSupportedWebsites As String() = {"", "youtube.com", "youtu.be", "vimeo.com", "dailymotion.com"}

        Public Function CheckVideoType(url As String) As Integer
            Dim uri As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, uri) Then Return 0
            Dim host As String = uri.Host.ToLower()
            If host.StartsWith("www.") Then host = host.Substring(4)
            Return Math.Max(0, Array.IndexOf(AllSupportedWebsites, host))
        End Function

        Public Shared Function GetExtname(contentType As String, url As String) As String
            Dim type As String = contentType.Split(";"c)(0).Trim().ToLower()
            If type.StartsWith("video/") OrElse type.StartsWith("audio/") Then
                Dim ext As String = type.Substring(6).Replace("x-", "").Replace("quicktime", "mov").Replace("mpeg", "mpg")
                If ext <> "" Then Return ext
            End If
            Return IO.Path.GetExtension(New Uri(url).AbsolutePath).TrimStart("."c)
        End Function

        ''' <summary>Reads the site's catalog; an entry a video element.</summary>
        Friend Shared Function Catalog() As XmlNodeList
            Dim doc As New XmlDocument()
            doc.Load(SiteAddress.TrimEnd("/"c) & "/catalog.xml")
            Return doc.SelectNodes("/catalog/video")
        End Function

        Public Function GetInfo(url As String) As VideoInfo
            Dim vi As New VideoInfo()
            Try
                Dim host As String = AllSupportedWebsites(CheckVideoType(url))
                If host = "youtube.com" OrElse host = "youtu.be" Then
                    Dim id As String = If(host = "youtu.be", New Uri(url).AbsolutePath.Trim("/"c), Global.System.Text.RegularExpressions.Regex.Match(url, "[?&]v=([^&#]+)").Groups(1).Value)
                    vi.AddLog("Looking up " & id & " in the catalog of " & SiteAddress)
                    For Each video As XmlElement In Catalog()
                        If video.GetAttribute("id") = id Then
                            vi.Title = video.GetAttribute("title")
                            vi.YouTubeVideoUrls = New YouTubeVideoUrls()
                            vi.YouTubeVideoUrls.itags.Add(SiteAddress.TrimEnd("/"c) & "/" & video.GetAttribute("file") & "?itag=18")
                            vi.AddLog("Found: " & vi.Title)
                            Return vi
                        End If
                    Next
                    vi.errInfo = "Video not found: " & id
                Else
                    ' Any other link is taken as a direct one.
                    vi.urlVideo = url
                    vi.Title = IO.Path.GetFileNameWithoutExtension(New Uri(url).AbsolutePath)
                    vi.AddLog("Direct link: " & url)
                End If
            Catch ex As Exception
                vi.errInfo = ex.Message
            End Try
            Return vi
        End Function
    End Class

    Public Class VideoInfo
        Private ReadOnly m_logs As New Global.System.Text.StringBuilder()
        Public Property errInfo As String = ""
        Public Property Title As String = ""
        Public Property urlVideo As String = ""
        Public Property YouTubeVideoUrls As YouTubeVideoUrls = Nothing
        Public Property VimeoVideoUrls As VimeoVideoUrls = Nothing
        Public Property DailymotionVideoUrls As DailymotionVideoUrls = Nothing

        Friend Sub AddLog(text As String)
            m_logs.AppendLine(text)
        End Sub

        Public Function getLogs() As String
            Return m_logs.ToString().TrimEnd()
        End Function
    End Class

    Public Class YouTubeVideoUrls
        Public Property itags As New List(Of String)
    End Class

    Public Class VimeoVideoUrls
        Public Property urlSD As String = ""
    End Class

    Public Class DailymotionVideoUrls
        Public Property sdURL As String = ""
        Public Property ldURL As String = ""
        Public Property hqURL As String = ""
        Public Property hd720URL As String = ""
        Public Property hd1080URL As String = ""
    End Class
End Namespace
