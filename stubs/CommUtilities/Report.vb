' Stand-in for the maker's usage report client of Apowersoft.CommUtilities: the report server
' can't be had, so each report is kept as a line of report.log in the user's data folder.
Namespace Apowersoft.CommUtilities
    Public Class Report
        Private ReadOnly m_product As String

        Public Sub New(name As String, version As String, type As String)
            m_product = String.Format("{0} {1} {2}", name, version, type).Trim()
        End Sub

        Public Sub AddDownloadUrl(url As String, ok As Boolean)
            Dim file As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "report.log")
            SyncLock Me
                IO.File.AppendAllText(file, String.Format("{0:s}  {1}  download {2}  {3}{4}", Now, m_product, If(ok, "ok", "failed"), url, vbLf))
            End SyncLock
        End Sub
    End Class
End Namespace
