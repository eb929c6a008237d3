' Stand-in for the share menu of the maker's Apowersoft.CommUtilities: one entry a service,
' each opening that service's share link with the text and the URL.
Namespace Apowersoft.CommUtilities
    Public Class CommShare
        Private Shared ReadOnly Services As String(,) = {
            {"Twitter", "https://twitter.com/intent/tweet?text={0}&url={1}"},
            {"Facebook", "https://www.facebook.com/sharer/sharer.php?u={1}&quote={0}"},
            {"Email", "mailto:?subject={0}&body={1}"}}

        Public Shared Sub LoadShareTo(menu As ToolStripDropDown, text As String, url As String, language As String)
            menu.Items.Clear()
            For i As Integer = 0 To Services.GetLength(0) - 1
                Dim link As String = String.Format(Services(i, 1), Uri.EscapeDataString(text), Uri.EscapeDataString(url))
                Dim item As New ToolStripMenuItem(Services(i, 0))
                item.Tag = link
                AddHandler item.Click, Sub() Process.Start(New ProcessStartInfo("xdg-open", """" & link & """") With {.UseShellExecute = False})
                menu.Items.Add(item)
            Next
        End Sub
    End Class
End Namespace
