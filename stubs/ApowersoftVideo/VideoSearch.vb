' Stand-in for the search part of the maker's ApowersoftVideo: searches the catalog of the local
' video site (see ApowersoftVideo.vb) for entries whose title holds every word of the text.
Imports System.Xml

Namespace ApowersoftVideo
    Public Enum SearchVideoQualityType
        All
    End Enum

    Public Enum SearchVideoDuration
        All
    End Enum

    Public Enum SearchVideoLastUpdate
        All
    End Enum

    Public Class SearchInfo
        Public Enum SearchFrom
            YouTube
        End Enum

        Public Class VideoEntry
            Public Property Title As String = ""
            Public Property Duration As String = ""
            Public Property Link As String = ""
            Public Property VideoID As String = ""
        End Class

        Public Property Entrys As List(Of VideoEntry) = Nothing
    End Class

    Public Class VideoSearch
        ''' <summary>Words are joined with + or spaces; no match gives Entrys Nothing.</summary>
        Public Function GetSearchResult(from As SearchInfo.SearchFrom, text As String, page As Integer, quality As SearchVideoQualityType, duration As SearchVideoDuration, lastUpdate As SearchVideoLastUpdate, language As String, category As String) As SearchInfo
            Dim words As String() = text.ToLower().Split({"+"c, " "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim result As New SearchInfo()
            For Each video As XmlElement In ApowersoftVideo.Catalog()
                Dim title As String = video.GetAttribute("title")
                If words.Length > 0 AndAlso words.All(Function(w) title.ToLower().Contains(w)) Then
                    If result.Entrys Is Nothing Then result.Entrys = New List(Of SearchInfo.VideoEntry)
                    result.Entrys.Add(New SearchInfo.VideoEntry With {.Title = title, .Duration = video.GetAttribute("duration"), .VideoID = video.GetAttribute("id"), .Link = "https://www.youtube.com/watch?v=" & video.GetAttribute("id")})
                End If
            Next
            Return result
        End Function
    End Class
End Namespace
