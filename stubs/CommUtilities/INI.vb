' Stand-in for the INI helpers of the maker's Apowersoft.CommUtilities: reads and writes
' "[section]" and "key=value" lines of a text file.
Namespace Apowersoft.CommUtilities.Utils
    Public Class INI
        ''' <summary>The section a "[name]" line opens, or Nothing for any other line.</summary>
        Private Shared Function SectionOf(t As String) As String
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then Return t.Substring(1, t.Length - 2)
            Return Nothing
        End Function

        Private Shared Function IsKey(t As String, key As String) As Boolean
            Return t.Contains("=") AndAlso t.Substring(0, t.IndexOf("=")).Trim().Equals(key, StringComparison.OrdinalIgnoreCase)
        End Function

        Public Shared Function GetINI(section As String, key As String, defaultValue As String, file As String) As String
            If Not IO.File.Exists(file) Then Return defaultValue
            Dim current As String = ""
            For Each line As String In IO.File.ReadAllLines(file)
                Dim t As String = line.Trim()
                If SectionOf(t) IsNot Nothing Then
                    current = SectionOf(t)
                ElseIf current.Equals(section, StringComparison.OrdinalIgnoreCase) AndAlso IsKey(t, key) Then
                    Return t.Substring(t.IndexOf("=") + 1).Trim()
                End If
            Next
            Return defaultValue
        End Function

        Public Shared Sub WriteINI(section As String, key As String, value As String, file As String)
            Dim lines As New List(Of String)
            If IO.File.Exists(file) Then lines.AddRange(IO.File.ReadAllLines(file))
            Dim current As String = ""
            Dim sectionEnd As Integer = -1
            For i As Integer = 0 To lines.Count - 1
                Dim t As String = lines(i).Trim()
                If SectionOf(t) IsNot Nothing Then
                    current = SectionOf(t)
                ElseIf current.Equals(section, StringComparison.OrdinalIgnoreCase) AndAlso IsKey(t, key) Then
                    lines(i) = key & "=" & value
                    IO.File.WriteAllLines(file, lines)
                    Return
                End If
                If current.Equals(section, StringComparison.OrdinalIgnoreCase) AndAlso t <> "" Then sectionEnd = i
            Next
            If sectionEnd < 0 Then
                lines.Add("[" & section & "]")
                sectionEnd = lines.Count - 1
            End If
            lines.Insert(sectionEnd + 1, key & "=" & value)
            IO.File.WriteAllLines(file, lines)
        End Sub
    End Class
End Namespace
