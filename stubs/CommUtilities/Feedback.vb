' Stand-in for the maker's feedback service of Apowersoft.CommUtilities, which can't be had:
' StartFeedback composes the message and hands it to the mail client as a mailto: link.
Namespace Apowersoft.CommUtilities
    Public Enum enumFeedbackType
        Provider
    End Enum

    Public Class Feedback
        Public Property ParentWindow As Form
        Public Property UrlSupport As String = ""
        Public Property UrlForum As String = ""
        Public Property Contact As String = ""
        Public Property FeedbackType As enumFeedbackType = enumFeedbackType.Provider
        Private ReadOnly m_fields As String
        Private ReadOnly m_logFiles As New List(Of String)

        Public Sub New(name As String, version As String, language As String, type As String, showWindow As Boolean)
            m_fields = String.Format("Product: {0}{4}Version: {1}{4}Language: {2}{4}Type: {3}{4}", name, version, language, type, vbCrLf)
        End Sub

        Public Sub AddLogFile(file As String)
            m_logFiles.Add(file)
        End Sub

        ''' <summary>The text of the message; StartFeedback sends it.</summary>
        Private Function Compose() As String
            Dim body As New Global.System.Text.StringBuilder(m_fields)
            body.AppendLine("Contact: " & Contact)
            body.AppendLine("Support: " & UrlSupport)
            body.AppendLine("Forum: " & UrlForum)
            For Each f As String In m_logFiles
                Dim log As String = If(IO.File.Exists(f), IO.File.ReadAllText(f), "")
                ' A mail link has no attachments; the end of the log goes into the body.
                body.AppendLine().AppendLine("--- " & f).AppendLine(log.Substring(Math.Max(0, log.Length - 1500)))
            Next
            Return String.Format("mailto:{0}?subject={1}&body={2}", CommProduct.SupportEmail, Uri.EscapeDataString("Feedback"), Uri.EscapeDataString(body.ToString()))
        End Function

        Public Sub StartFeedback(wait As Boolean)
            Process.Start(New ProcessStartInfo("xdg-open", """" & Compose() & """") With {.UseShellExecute = False})
        End Sub
    End Class
End Namespace
