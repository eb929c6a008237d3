Imports ApowersoftVideo
Imports Apowersoft.CommUtilities

Public Class Ads

    Public Class InfoDetail
        Public Property lang As String = "English"
        Public Property html As String = ""
        Public Property url As String = ""
    End Class
    Public Class Info
        Public Property size As New Size
        Public Property showEnglish As Boolean = True
        Public Property items As InfoDetail() = Nothing
    End Class
    Public Delegate Sub onFetchedCompletedEventHandler(adsInfo As Info)
    ''' <summary>
    ''' Shared, so every subscriber in the process receives each fetch result, and handlers run on
    ''' the worker thread that parsed the feed, not on the UI thread.
    ''' </summary>
    Public Shared Event onFetchedCompleted As onFetchedCompletedEventHandler

    ''' <summary>
    ''' Returns at once; each call starts its own thread, so two calls run two downloads and can
    ''' raise the event twice.
    ''' </summary>
    Public Shared Sub fetchAds()
        Dim t As New Threading.Thread(AddressOf _fetchAds)
        t.Start()
    End Sub

    Private Shared Sub _fetchAds()
        Try
            Dim xmlAds As New Xml.XmlDocument
            Dim readerSettings As New Xml.XmlReaderSettings
            ' With Ignore, a DOCTYPE in the feed is skipped instead of making the reader throw.
            readerSettings.DtdProcessing = Xml.DtdProcessing.Ignore
            Using reader As Xml.XmlReader = Xml.XmlReader.Create(App.urlLatestNews, readerSettings)
                xmlAds.Load(reader)
            End Using
            Dim nodeZenvitorAds As Xml.XmlNode = xmlAds.SelectSingleNode("/Zenvitor")
            Dim adsInfo As New Info
            ' showEnglish is required: a missing node or text other than True or False throws, and
            ' the empty catch ends the fetch without raising the event.
            adsInfo.showEnglish = Boolean.Parse(nodeZenvitorAds("showEnglish").InnerText)
            ' size is optional; without it the Size keeps its 0 by 0 default.
            If Not nodeZenvitorAds("size") Is Nothing Then adsInfo.size = Tools.getRegionSize(nodeZenvitorAds("size").InnerText)
            Dim i As Integer = 0
            For Each nodeItem As Xml.XmlNode In nodeZenvitorAds.SelectNodes("item")
                With adsInfo
                    ' Grows the array by one per item node, so three items end with indices 0 to
                    ' 2; with no item nodes, items stays Nothing and handlers must check for it.
                    ReDim Preserve .items(i)
                    adsInfo.items(i) = New InfoDetail
                    With adsInfo.items(i)
                        ' Each item needs a lang attribute and html and url children; one
                        ' incomplete item throws and discards the whole feed.
                        .lang = nodeItem.Attributes("lang").Value.Trim
                        .html = nodeItem("html").InnerText.Trim
                        .url = nodeItem("url").InnerText.Trim
                    End With
                End With
                i += 1
            Next
            RaiseEvent onFetchedCompleted(adsInfo)
        Catch ex As Exception

        End Try
    End Sub
End Class

Public Class App
    ''' <summary>
    ''' The Integer literal is stored as the string 218, which urlPurchase appends as the v query
    ''' value.
    ''' </summary>
    Public Shared Property AppVersionID As String = 218
    Public Const SupportEmail As String = "support@vendor.example"
    Public Shared Property AppVersion As String = "v2.1.8 (Build 08/05/2015)"
    Public Shared Property AppType As String = ""
    Public Shared Property AV As ApowersoftVideo.ApowersoftVideo

    Public Shared ReadOnly Property Copyright As String
        Get
            Return CommProduct.Copyright
        End Get
    End Property

    Public Shared ReadOnly Property reportName As String
        Get
            Return "YouTube Music Converter"
        End Get
    End Property

    Public Shared ReadOnly Property Name As String
        Get
            Return CommProduct.YouTubeMusicConverter.Name(Config.appLanguage)
        End Get
    End Property

    Public Shared ReadOnly Property urlHome As String
        Get
            Return CommProduct.YouTubeMusicConverter.UrlHome(Config.appLanguage)
        End Get
    End Property

    Public Shared ReadOnly Property urlSupport As String
        Get
            Return CommProduct.SupportUrl(Config.appLanguage)
        End Get
    End Property

    Public Shared ReadOnly Property WebForum As String
        Get
            Return CommProduct.VideoDownloadCapture.UrlForum(Config.appLanguage)
        End Get
    End Property

    Public Shared ReadOnly Property urlHowToUse As String
        Get
            Return urlSupport
        End Get
    End Property

    Public Shared ReadOnly Property urlPurchase As String
        Get
            ' Example: base u with AppType empty becomes u?v=218; with AppType a=1 it becomes
            ' u?a=1&v=218, since AppType is inserted verbatim as a query fragment.
            Dim u As String = CommProduct.YouTubeMusicConverter.UrlPurchase(Config.appLanguage)
            If AppType <> "" Then
                u = String.Format("{0}?{1}&v={2}", u, AppType, AppVersionID)
            Else
                u = String.Format("{0}?v={1}", u, AppVersionID)
            End If
            Return u
        End Get
    End Property

    Public Shared ReadOnly Property ShareText As String
        Get
            Return CommProduct.YouTubeMusicConverter.ShareText(Config.appLanguage)
        End Get
    End Property

    Public Shared ReadOnly Property urlLatestNews As String
        Get
            ' Passes the fixed reportName rather than Config.appLanguage, unlike the other links,
            ' so this call takes no language argument.
            Return CommProduct.NewsUrl(reportName)
        End Get
    End Property
End Class
