Imports System.Net
Imports System.IO
Imports ApowersoftVideo

Public Class VideoDownloader

	''' <summary>
	''' Control that receives this download's status, sizes, speed, title and log text; every method
	''' here writes into it.
	''' </summary>
	Public Property DownloadItem() As ctlDownloadItem
	''' <summary>
	''' Set by Stop and polled by Start between chunks; ShowStatus(Stopped) resets it to False, so
	''' the next Start is not cancelled at once.
	''' </summary>
	Public Property DownloadStop() As Boolean

	Sub New(ByVal item As ctlDownloadItem)
		DownloadItem = item
	End Sub

	''' <summary>
	''' Returns "" when the host's URL set is Nothing, and vi.urlVideo for other hosts or when
	''' nothing listed matches.
	''' </summary>
	Private Function getUrlFromVi(ByVal host As String, ByVal vi As ApowersoftVideo.VideoInfo) As String
		If host = "youtube.com" Or host = "youtu.be" Then
			If vi.YouTubeVideoUrls IsNot Nothing Then
				' Array order is the preference order, not the order of .itags: if .itags holds
				' URLs with itag=18 and itag=35, the itag=35 URL wins because "35" comes first.
				Dim itagArray() As String = {"34", "35", "43", "44", "18", "6", "5", "22", "45", "37", "46"}
				With vi.YouTubeVideoUrls
					For Each itag In itagArray
						For Each str As String In .itags
							If str.Contains("itag=" & itag) Then Return str
						Next
					Next
				End With
			Else
				Return ""
			End If
		ElseIf host = "vimeo.com" Then
			If vi.VimeoVideoUrls IsNot Nothing Then
				Return vi.VimeoVideoUrls.urlSD
			Else
				Return ""
			End If
		ElseIf host = "dailymotion.com" Then
			If vi.DailymotionVideoUrls IsNot Nothing Then
				' Fields are tried in this fixed order and empty ones are skipped.
				With vi.DailymotionVideoUrls
					If .sdURL <> "" Then Return .sdURL
					If .ldURL <> "" Then Return .ldURL
					If .hqURL <> "" Then Return .hqURL
					If .hd720URL <> "" Then Return .hd720URL
					If .hd1080URL <> "" Then Return .hd1080URL
				End With
			Else
				Return ""
			End If
		End If
		Return vi.urlVideo
	End Function

	''' <summary>
	''' Output stream for the temp file, opened by Start and closed by Start or CloseFileStream.
	''' </summary>
	Public Property fs() As System.IO.Stream = Nothing

	''' <summary>
	''' Lets callers release the file handle and the speed timer; errors are logged, not raised.
	''' </summary>
	Public Sub CloseFileStream()
		Try
			If fs IsNot Nothing Then
				fs.Close()
				fs = Nothing
			End If
			If _timer IsNot Nothing Then _timer.Dispose()
		Catch ex As Exception
			Tools.log(ex.ToString)
		End Try
	End Sub
	Public Sub Start()
		Try
			DownloadStop = False
			' Applies to every request in the process, so many downloads can run in parallel.
			Net.ServicePointManager.DefaultConnectionLimit = 100
			ShowStatus(DownloadStatus.Requesting)
			' Start time for the average speed in TimerCallback_Speed.
			Me._downloadCreateTime = Now
			Dim fileURI As String = ""
			Dim tempPath As String = Tools.correctFolderPath(Config.dirDownloadTemp)
			Dim webReq As HttpWebRequest = Nothing
			Dim webResp As HttpWebResponse = Nothing
			Dim downStartPos As Long = 0

			debug("Connecting to " + DownloadItem.videoUrl)

			ApowersoftVideo.ApowersoftVideo.ShowImage = False
			Dim videoTypeNum As Integer = AV.CheckVideoType(DownloadItem.videoUrl)
			' The number from CheckVideoType indexes AllSupportedWebsites, giving the host string
			' that getUrlFromVi compares.
			Dim videoHost As String = AV.AllSupportedWebsites(videoTypeNum)

			Dim videoInfo As ApowersoftVideo.VideoInfo = AV.GetInfo(DownloadItem.videoUrl)
			If videoInfo.getLogs <> "" Then debug(videoInfo.getLogs())
			If videoInfo.errInfo <> "" Then
				debug("Error:" + videoInfo.errInfo)
				ShowStatus(DownloadStatus.Error)
				Exit Sub
			End If
			fileURI = getUrlFromVi(videoHost, videoInfo)
			If DownloadItem.videoTitleIsGetFromTime Then
				If videoInfo.Title <> "" Then DownloadItem.videoTitle = videoInfo.Title
			End If

			Dim fileURIInstance As Uri
			Try
				debug("Connecting to " + fileURI)
				' An empty or malformed address from getUrlFromVi fails here and ends as Error.
				fileURIInstance = New Uri(fileURI)
			Catch ex As Exception
				ShowStatus(DownloadStatus.Error)
				debug(fileURI + vbCrLf & ex.ToString)
				Exit Sub
			End Try

			If DownloadStop Then
				ShowStatus(DownloadStatus.Stopped)
				Exit Sub
			End If

			Try
				' Resuming needs the item marked range-capable and a temp path; an existing temp
				' file's length becomes the offset, so a 1,500,000-byte partial file resumes at
				' byte 1,500,000.
				If DownloadItem.videoRange Then
					If DownloadItem.TempFile <> "" Then
						If File.Exists(DownloadItem.TempFile) Then
							fs = File.OpenWrite(DownloadItem.TempFile)
							downStartPos = fs.Length
							fs.Seek(downStartPos, SeekOrigin.Current)
						Else
							fs = New FileStream(DownloadItem.TempFile, FileMode.Create, FileAccess.Write)
							downStartPos = 0
						End If
					End If
				End If
				' Subtracted in the speed calculation so resumed bytes don't count as speed.
				DownloadItem.StartPos = downStartPos
			Catch ex As IOException
				debug(ex.Message)
				ShowStatus(DownloadStatus.Error)
				Exit Sub
			End Try


			debug("Request sent, awaiting response... ")
			Try
				webReq = HttpWebRequest.Create(fileURI)
				If downStartPos > 0 Then
					webReq.AddRange(CInt(downStartPos))
				End If
			Catch ex As Exception
				debug(ex.Message)
				ShowStatus(DownloadStatus.Error)
				If fs IsNot Nothing Then fs.Close()
				Exit Sub
			End Try


			Try
				webResp = webReq.GetResponse()
			Catch ex As WebException
				debug(ex.Message)
				ShowStatus(DownloadStatus.Error)
				If fs IsNot Nothing Then fs.Close()
				Exit Sub
			End Try
			If webResp Is Nothing Then
				debug("Get resource faild, please check your input url.")
				ShowStatus(DownloadStatus.Error)
				Exit Sub
			End If
			Dim keys As WebHeaderCollection = webResp.Headers

			' The enumerator only counts headers; each name is read by index i.
			Dim key As System.Collections.IEnumerator = keys.GetEnumerator()
			debug("    HTTP/" + webResp.ProtocolVersion.ToString + "  " + CStr(webResp.StatusCode) + "  " + webResp.StatusDescription)
			Dim i As Int16 = 0
			Dim extension As String = ""
			While key.MoveNext
				Dim KeyValue As String = keys.GetKey(i)
				Dim KeyValues As String() = keys.GetValues(KeyValue)
				' Marks the item resumable for a later Start; this attempt's file is already open.
				If KeyValue.Contains("Accept-Ranges") Then DownloadItem.videoRange = True
				Try
					If KeyValue = "Content-Type" Then
						Dim str As String = KeyValues(0)
						Dim type As String = str.ToLower.Replace("Content-Type:", "").Trim
						extension = ApowersoftVideo.ApowersoftVideo.GetExtname(type, fileURI)
						If extension <> "" Then
							debug("    Extension-Name: " & extension)
						End If

					End If
				Catch ex As Exception
					debug(ex.Message)
				End Try
				debug("    " + KeyValue + ": " + KeyValues(0))
				i += 1
			End While


			' Built once per item from title and extension, with "flv" when none was found; the
			' temp file is created for writing here.
			If DownloadItem.DownloadedFullName = "" Then
				If extension = "" Then extension = "flv"
				DownloadItem.DownloadedFullName = tempPath + ToFileNamePart(DownloadItem.videoTitle) + "." + ToFileNamePart(extension)
				fs = New FileStream(DownloadItem.TempFile, FileMode.Create, FileAccess.Write)
			End If
			' After a range request ContentLength covers only the remaining bytes, so the offset
			' is added back: 3,500,000 remaining plus 1,500,000 gives 5,000,000.
			Dim cl As Long = webResp.ContentLength + downStartPos

			debug("ContentLength: " & Tools.FormatSizeFromByte(cl, 2))
			If Not Reg.Registered Then
				' Rounded up: 5,000,000 becomes 1,500,000, and the loop stops once that many
				' bytes, resumed ones included, are written.
				cl = Math.Ceiling(cl * 0.3)
				debug("Unregistered version: " & Tools.FormatSizeFromByte(cl, 2))
			End If
			' A missing ContentLength (-1) with no offset gives a non-positive size and ends as
			' Error.
			If cl <= 0 Then
				debug("Error: Incorrect music length->" & cl)
				ShowStatus(DownloadStatus.Error)
				CloseFileStream()
				webResp.Close()
				Exit Sub
			End If

			DownloadItem.TotalSize = cl
			Dim strResponse As System.IO.Stream = webResp.GetResponseStream()

			totalDownloadedByte = downStartPos
			' VB array bounds are upper indices, so this buffer holds 4097 bytes.
			Dim by As Byte() = New Byte(4096) {}
			Dim osize As Long = strResponse.Read(by, 0, by.Length)
			ShowStatus(DownloadStatus.Downloading)

			' Fires at once and then every second on a pool thread, updating size and speed while
			' this loop runs.
			_timer = New Threading.Timer(TimeCallback)
			_timer.Change(0, 1000)
			While osize > 0
				totalDownloadedByte = osize + totalDownloadedByte
				Application.DoEvents()

				Try
					If fs IsNot Nothing Then
						fs.Write(by, 0, osize)
						' Checked after the write, so the last chunk may take the file slightly
						' past cl.
						If totalDownloadedByte >= cl Then
							Exit While
						End If
						' The partial temp file is kept, so a later Start can resume from its
						' length.
						If DownloadStop Then
							ShowStatus(DownloadStatus.Stopped)
							Try
								strResponse.Close()
								If fs.CanWrite Then fs.Close()
							Catch ex As Exception

							End Try
							If _timer IsNot Nothing Then _timer.Dispose()
							Exit Sub
						End If
					Else
						If _timer IsNot Nothing Then _timer.Dispose()
						ShowStatus(DownloadStatus.Stopped)
						Exit Sub
					End If
				Catch ex As Exception
					ShowStatus(DownloadStatus.Error)
					debug("Error: " + ex.ToString)
					strResponse.Close()
					If fs IsNot Nothing Then fs.Close()
					If _timer IsNot Nothing Then _timer.Dispose()
					Exit Sub
				End Try

				osize = strResponse.Read(by, 0, by.Length)

			End While
			strResponse.Close()
			fs.Close()

			_timer.Dispose()
			Try
				' The last step; a failed move, as onto a file of the same name, ends as Error.
				File.Move(DownloadItem.TempFile, DownloadItem.DownloadedFullName)
			Catch ex As Exception
				debug("Error: " + ex.ToString)
				ShowStatus(DownloadStatus.Error)
				Exit Sub
			End Try
			ShowStatus(DownloadStatus.Complete)
		Catch ex As Exception
			Tools.log(ex.ToString)
			CloseFileStream()
			ShowStatus(DownloadStatus.Error)
			debug("Error: " + ex.ToString)

		End Try
	End Sub
	Public Sub [Stop]()
		DownloadStop = True
	End Sub
	''' <summary>
	''' Replaces every character not allowed in file names with an underscore, keeping the length.
	''' </summary>
	Private Shared Function ToFileNamePart(ByVal name As String) As String
		If name Is Nothing Then Return ""
		Dim chars() As Char = name.ToCharArray()
		Dim invalid() As Char = Path.GetInvalidFileNameChars()
		For n As Integer = 0 To chars.Length - 1
			If Array.IndexOf(invalid, chars(n)) >= 0 Then chars(n) = "_"c
		Next
		Return New String(chars)
	End Function
	''' <summary>
	''' Timestamped log line; header dumps and errors all go here.
	''' </summary>
	Sub debug(ByVal content As String)
		DownloadItem.Logs.Append(Now & "  " + content + vbCrLf)
	End Sub

	''' <summary>
	''' Error and Complete also record the URL and its outcome in the report.
	''' </summary>
	Private Sub ShowStatus(ByVal _s As DownloadStatus)
		With DownloadItem
			.DownloadStatus = _s

			Select Case (_s)
				Case DownloadStatus.Waitting
				Case DownloadStatus.Downloading
					debug("Downloading")
				Case DownloadStatus.Stopped
					DownloadStop = False
					debug("Paused")
				Case DownloadStatus.Error
					Var.Report.AddDownloadUrl(DownloadItem.videoUrl, False)
				Case DownloadStatus.Complete
					Var.Report.AddDownloadUrl(DownloadItem.videoUrl, True)
					debug("Complete")
			End Select
		End With

	End Sub
	Private _timer As System.Threading.Timer = Nothing
	Private _downloadCreateTime As Date
	Dim TimeCallback As New System.Threading.TimerCallback(AddressOf TimerCallback_Speed)
	Private totalDownloadedByte As Long = 0
	Private Sub TimerCallback_Speed(ByVal state As [Object])
		Try
			' Whole seconds since Start began; during the first second nothing updates, which
			' avoids dividing by zero.
			Dim nowSecond As Integer = DateDiff(DateInterval.Second, _downloadCreateTime, Now)
			If nowSecond > 0 Then
				' Averaged over the whole run, including lookup and connection time: 2,000,000 new
				' bytes after 10 seconds gives 200,000 per second.
				Dim avSpeed As Double = (Me.totalDownloadedByte - DownloadItem.StartPos) / nowSecond
				DownloadItem.DownloadSize = Me.totalDownloadedByte
				If avSpeed > 0 Then
					DownloadItem.Speed = Tools.FormatSizeFromByte(avSpeed, 2) + "/s"
				End If
			End If
		Catch ex As Exception
			Tools.log(ex.ToString)
		End Try
	End Sub

End Class
