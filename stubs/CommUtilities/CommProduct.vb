' Stand-in for the maker's product catalogue of Apowersoft.CommUtilities: names, links with
' placeholder addresses, and the news and update files, whose addresses come from the settings
' NewsUrl and UpdateUrl of the program's .config file.
Imports System.Configuration

Namespace Apowersoft.CommUtilities
    Public Class CommProduct
        Public Const SupportEmail As String = "support@vendor.example"
        Public Const Copyright As String = "Copyright (C) Vendor. All Rights Reserved"

        Public Shared Property NewsAddress As String = ConfigurationManager.AppSettings("NewsUrl")
        Public Shared Property UpdateAddress As String = ConfigurationManager.AppSettings("UpdateUrl")

        Public Shared Function SupportUrl(language As String) As String
            Return "https://vendor.example/support"
        End Function

        Public Shared Function NewsUrl(reportName As String) As String
            Return NewsAddress & "?product=" & Uri.EscapeDataString(reportName)
        End Function

        ''' <summary>
        ''' Asks the update service for the newest version id of the product: the file at
        ''' UpdateAddress holds lines "product name=version id".
        ''' </summary>
        Public Shared Function LatestVersionID(reportName As String) As Integer
            Using client As New Net.WebClient()
                For Each line As String In client.DownloadString(UpdateAddress).Split(ChrW(10))
                    Dim pair As String() = line.Split("="c)
                    If pair.Length = 2 AndAlso pair(0).Trim() = reportName Then Return CInt(pair(1).Trim())
                Next
            End Using
            Return 0
        End Function

        Public Class YouTubeMusicConverter
            Public Shared Function Name(language As String) As String
                Return "YouTube Music Converter"
            End Function

            Public Shared Function UrlHome(language As String) As String
                Return "https://vendor.example/youtube-music-converter"
            End Function

            Public Shared Function UrlPurchase(language As String) As String
                Return "https://vendor.example/purchase"
            End Function

            Public Shared Function ShareText(language As String) As String
                Return "Search, download and convert music videos with YouTube Music Converter"
            End Function
        End Class

        Public Class VideoDownloadCapture
            Public Shared Function UrlForum(language As String) As String
                Return "https://vendor.example/forum"
            End Function
        End Class
    End Class
End Namespace
