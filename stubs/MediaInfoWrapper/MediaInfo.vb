' Stand-in for the MediaInfoWrapper .NET wrapper, over Debian's libmediainfo0v5: reads the size,
' play time, format and bit rates of a file through the library's MediaInfoA_ functions.
Imports System.Runtime.InteropServices

Namespace MediaInfoWrapper
    Public Class MediaInfo
        Private Const MediaInfoLibrary As String = "libmediainfo.so.0"
        <DllImport(MediaInfoLibrary)> Private Shared Function MediaInfoA_New() As IntPtr
        End Function
        <DllImport(MediaInfoLibrary)> Private Shared Function MediaInfoA_Open(handle As IntPtr, file As Byte()) As IntPtr
        End Function
        <DllImport(MediaInfoLibrary)> Private Shared Function MediaInfoA_Get(handle As IntPtr, kind As IntPtr, number As IntPtr, parameter As Byte(), infoKind As IntPtr, searchKind As IntPtr) As IntPtr
        End Function
        <DllImport(MediaInfoLibrary)> Private Shared Function MediaInfoA_Count_Get(handle As IntPtr, kind As IntPtr, number As IntPtr) As IntPtr
        End Function
        <DllImport(MediaInfoLibrary)> Private Shared Sub MediaInfoA_Delete(handle As IntPtr)
        End Sub

        Private Const StreamGeneral As Integer = 0
        Private Const StreamAudio As Integer = 2

        Public Property AudioCount As Integer = 0
        Public Property General As New List(Of GeneralInfo)
        Public Property Audio As New List(Of AudioInfo)

        Public Sub New(file As String)
            ' The library is native: the program's Windows separators are turned into this system's.
            file = file.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim handle As IntPtr = MediaInfoA_New()
            Try
                If IO.File.Exists(file) AndAlso MediaInfoA_Open(handle, Utf8(file)) <> IntPtr.Zero Then
                    AudioCount = MediaInfoA_Count_Get(handle, New IntPtr(StreamAudio), New IntPtr(-1)).ToInt32()
                    General.Add(New GeneralInfo With {
                        .PlayTime = [Get](handle, StreamGeneral, 0, "Duration"),
                        .FileSize = [Get](handle, StreamGeneral, 0, "FileSize"),
                        .PlayTimeString = [Get](handle, StreamGeneral, 0, "Duration/String"),
                        .Format = [Get](handle, StreamGeneral, 0, "Format"),
                        .OveralBitRateString = [Get](handle, StreamGeneral, 0, "OverallBitRate/String")})
                    For i As Integer = 0 To AudioCount - 1
                        Audio.Add(New AudioInfo With {.BitRateString = [Get](handle, StreamAudio, i, "BitRate/String")})
                    Next
                Else
                    General.Add(New GeneralInfo())
                End If
                If Audio.Count = 0 Then Audio.Add(New AudioInfo())
            Finally
                MediaInfoA_Delete(handle)
            End Try
        End Sub

        Private Shared Function Utf8(text As String) As Byte()
            Return Global.System.Text.Encoding.UTF8.GetBytes(text & ChrW(0))
        End Function

        Private Shared Function [Get](handle As IntPtr, kind As Integer, number As Integer, parameter As String) As String
            Dim p As IntPtr = MediaInfoA_Get(handle, New IntPtr(kind), New IntPtr(number), Utf8(parameter), New IntPtr(1), New IntPtr(0))
            If p = IntPtr.Zero Then Return ""
            Dim bytes As New List(Of Byte)
            Dim b As Byte = Marshal.ReadByte(p)
            While b <> 0
                bytes.Add(b)
                b = Marshal.ReadByte(p, bytes.Count)
            End While
            Return Global.System.Text.Encoding.UTF8.GetString(bytes.ToArray())
        End Function

        Public Class GeneralInfo
            Public Property PlayTime As String = ""
            Public Property FileSize As String = ""
            Public Property PlayTimeString As String = ""
            Public Property Format As String = ""
            Public Property OveralBitRateString As String = ""
        End Class

        Public Class AudioInfo
            Public Property BitRateString As String = ""
        End Class
    End Class
End Namespace
