Imports System.IO
Imports System.Xml
Imports System.Text
''' <summary>
''' Saves and restores two panels of item controls as small XML files between sessions.
''' DownloadTask.Save stops every unfinished download and writes its title, url, file, size,
''' range flag and conversion settings. DownloadTask.Load reads these back into Info records and
''' measures how much of each temp file already exists. PlaylistTask does the same for playlist
''' entries and drops those whose file is gone. Load returns plain records only, and every error
''' is logged rather than raised.
''' </summary>
Public Class Task
	Public Class DownloadTask
		Public Class Info
			Public Property file As String = ""
			Public Property title As String = ""
			Public Property url As String = ""
			''' <summary>
			''' On load this comes from the temp file's current length, not from the saved XML.
			''' </summary>
			Public Property downloadsize As Long = 0
			Public Property totalSize As Long = 0
			Public Property range As Boolean = False
			Public Property convertArgs As VideoConverter.convertArgs
		End Class

		Public Shared Sub Save(p As Panel)
			Try
				Dim sb As New StringBuilder()
				sb.AppendLine("<?xml version=""1.0""?>")
				sb.AppendLine("<items>")
				' Every control in the panel must be a ctlDownloadItem; any other control
				' throws an InvalidCastException, which is caught, so nothing is written and
				' the error is logged.
				For Each c As ctlDownloadItem In p.Controls
					With c
						' Completed items are left out, so only unfinished downloads come back
						' next session; each one is stopped before it is written, so saving
						' ends all unfinished downloads.
						If .ConvertStatus <> ConvertStatus.Complete Then
							.Stop()
							sb.AppendLine(String.Format("<item totalSize=""{0}"" range=""{1}"">", .TotalSize, .videoRange))
							' CDATA lets titles, URLs and paths with characters such as & or <
							' be stored without escaping.
							sb.AppendLine(String.Format("<title><![CDATA[{0}]]></title>", .videoTitle))
							sb.AppendLine(String.Format("<url><![CDATA[{0}]]></url>", .videoUrl))
							sb.AppendLine(String.Format("<file><![CDATA[{0}]]></file>", .DownloadedFullName))
							' Booleans come out as "True" or "False", the text that
							' Boolean.Parse and the deleteVideo read in Load accept.
							sb.AppendLine(String.Format("<convert id=""{0}"" encoder=""{1}"" bitrate=""{2}"" sampleRate=""{3}"" channel=""{4}"" deleteVideo=""{5}""/>", .VideoConvertArgs.ID, .VideoConvertArgs.Encoder, .VideoConvertArgs.Bitrate, .VideoConvertArgs.SampleRate, .VideoConvertArgs.Channel, .VideoConvertArgs.DeleteVideo))
							sb.AppendLine("</item>")
						End If
					End With
				Next
				sb.AppendLine("</items>")
				' The whole file is replaced each time; with no unfinished items it holds an
				' empty items element, and Load then returns Nothing.
				File.WriteAllText(Config.fileTaskDownload, sb.ToString(), Encoding.UTF8)
			Catch ex As Exception
				Tools.log(ex.ToString())
			End Try
		End Sub

		Public Shared Function Load(p As Panel) As Info()
			Dim rt As Info() = Nothing
			Try

				If File.Exists(Config.fileTaskDownload) Then
					Dim xml As New XmlDocument()
					' With no resolver, loading never fetches external DTDs or entities.
					xml.XmlResolver = Nothing
					xml.Load(Config.fileTaskDownload)
					Dim xnl As XmlNodeList = xml.SelectNodes("/items/item")
					Dim i As Integer = 0
					For Each xn As XmlNode In xnl
						' A missing url or file element makes InnerText throw, which aborts
						' the whole load.
						Dim url As String = xn("url").InnerText
						Dim fileName As String = xn("file").InnerText
						Dim title As String = ""
						Dim downloadsize As Long = 0
						Dim totalSize As Long = 0
						Dim range As Boolean = False
						' An item with an empty url keeps the default title, sizes and range
						' and measures no temp file, but it is still returned.
						If url <> "" Then
							title = xn("title").InnerText.Trim()
							range = Boolean.Parse(xn.Attributes("range").Value.Trim())
							totalSize = Long.Parse(xn.Attributes("totalSize").Value.Trim())
							' For example, a 3,145,728-byte temp file with totalSize
							' 10,485,760 gives downloadsize 3,145,728, about 30% of the
							' download.
							If File.Exists(Tools.getTempFile(fileName)) Then
								Dim fileStream As Stream = File.OpenRead(Tools.getTempFile(fileName))
								downloadsize = fileStream.Length
								fileStream.Close()
							End If
						End If
						' The array grows one slot per item and stays Nothing when the file
						' lists no items.
						ReDim Preserve rt(i)
						rt(i) = New Info()
						With rt(i)
							.file = fileName
							.url = url
							.title = title
							.downloadsize = downloadsize
							.totalSize = totalSize
							.range = range
							.convertArgs = New VideoConverter.convertArgs()
						End With
						Dim xn_convert As XmlElement = xn("convert")
						rt(i).convertArgs.ID = xn_convert.Attributes("id").Value
						rt(i).convertArgs.Encoder = xn_convert.Attributes("encoder").Value
						rt(i).convertArgs.Bitrate = xn_convert.Attributes("bitrate").Value
						rt(i).convertArgs.SampleRate = xn_convert.Attributes("sampleRate").Value
						rt(i).convertArgs.Channel = xn_convert.Attributes("channel").Value
						' A missing deleteVideo attribute defaults to deleting the video.
						If xn_convert.Attributes("deleteVideo") IsNot Nothing Then
							rt(i).convertArgs.DeleteVideo = xn_convert.Attributes("deleteVideo").Value
						Else
							rt(i).convertArgs.DeleteVideo = True
						End If
						i += 1
					Next
				End If
			Catch ex As Exception
				Tools.log(ex.ToString())
				' A single bad item discards every item read so far, not just that one.
				Return Nothing
			End Try
			Return rt
		End Function

	End Class

	Public Class PlaylistTask
		Public Class Info
			Public Property file As String = ""
			Public Property duration As String = ""
			Public Property size As String = ""
		End Class

		Public Shared Sub Save(p As Panel)
			Try
				Dim sb As New StringBuilder()
				sb.AppendLine("<?xml version=""1.0""?>")
				sb.AppendLine("<items>")
				' Every control here must be a ctlPlaylistItem, for the same cast reason as in
				' the download save.
				For Each c As ctlPlaylistItem In p.Controls
					With c
						' Duration and size are written as the control's text and read back as
						' strings without parsing.
						sb.AppendLine(String.Format("<item duration=""{0}"" size=""{1}"">", .musicDuration, .musicSize))
						sb.AppendLine(String.Format("<file><![CDATA[{0}]]></file>", .FullName))
						sb.AppendLine("</item>")
					End With
				Next
				sb.AppendLine("</items>")
				File.WriteAllText(Config.fileTaskPlaylist, sb.ToString(), Encoding.UTF8)
			Catch ex As Exception
				Tools.log(ex.ToString())
			End Try
		End Sub

		Public Shared Function Load(p As Panel) As Info()
			Try
				Dim rt As Info() = Nothing
				If File.Exists(Config.fileTaskPlaylist) Then
					Dim xml As New XmlDocument()
					xml.XmlResolver = Nothing
					xml.Load(Config.fileTaskPlaylist)
					Dim xnl As XmlNodeList = xml.SelectNodes("/items/item")
					Dim i As Integer = 0
					For Each xn As XmlNode In xnl
						Dim duration As String = xn.Attributes("duration").Value.Trim()
						Dim size As String = xn.Attributes("size").Value.Trim()
						Dim fileName As String = xn("file").InnerText
						' Entries whose music file no longer exists are dropped from the
						' result; the XML itself changes only at the next Save.
						If File.Exists(fileName) Then
							ReDim Preserve rt(i)
							rt(i) = New Info()
							With rt(i)
								.file = fileName
								.size = size
								.duration = duration
							End With
							i += 1
						End If
					Next
				End If
				' Nothing when the file is missing or none of its listed files exist, so
				' callers must treat Nothing as an empty playlist.
				Return rt
			Catch ex As Exception
				Tools.log(ex.ToString())
				Return Nothing
			End Try
		End Function
	End Class
End Class
