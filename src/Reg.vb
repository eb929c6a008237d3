Imports Apowersoft.CommUtilities


''' <summary>
''' Keeps one shared License object that reports whether the tool is registered, the registered
''' email, the days left and whether an email and code pair is accepted. Init must run before
''' any other member, because every property and both Verify overloads use m_license and throw a
''' NullReferenceException while it is still Nothing. The License is built with the private
''' LicenseCompare, so the rule that matches a code to an email lives here. Storage, state and
''' the day count stay in the library.
''' </summary>
Public Class Reg
	Private Shared m_license As Apowersoft.CommUtilities.License = Nothing
	Public Shared ReadOnly Property License() As Apowersoft.CommUtilities.License
		Get
			Return m_license
		End Get
	End Property

	''' <summary>
	''' Only the first call creates the License; later calls keep the existing instance and its
	''' state.
	''' </summary>
	Public Shared Sub Init()
		If m_license Is Nothing Then
			m_license = New Apowersoft.CommUtilities.License(App.reportName, App.AppType, enumLicenseLocation.CurrentUser, New LicenseCompare())
		End If
	End Sub

	Public Shared ReadOnly Property Registered() As Boolean
		Get
			' True only for the Valid state; every other state value counts as unregistered.
			Return If(m_license.State = enumLicenseState.Valid, True, False)
		End Get
	End Property

	Public Shared ReadOnly Property UserEmail() As String
		Get
			Return m_license.RegisteredEmail
		End Get
	End Property

	''' <summary>
	''' Every result except Fail returns True, so any other verify result the library reports
	''' counts as accepted.
	''' </summary>
	Public Shared Function Verify(email As String, code As String) As Boolean
		Return m_license.Verify(email, code) <> enumVerifyResult.Fail
	End Function

	''' <summary>
	''' Checks the stored registration again, using the same rule that only Fail rejects.
	''' </summary>
	Public Shared Function Verify() As Boolean
		Return m_license.Verify() <> enumVerifyResult.Fail
	End Function

	Public Shared ReadOnly Property DaysLeft() As Integer
		Get
			Return m_license.GetDaysLeft(3)
		End Get
	End Property

	''' <summary>
	''' The library calls this to decide whether a code belongs to an email. It derives an
	''' expected string from the email alone and compares it with the code exactly, so case and
	''' length must match.
	''' </summary>
	Private Class LicenseCompare
		Implements Apowersoft.CommUtilities.License.ILicenseCompare
		Public Function Compare(Email As String, strCode As String) As Boolean Implements Apowersoft.CommUtilities.License.ILicenseCompare.Compare
			Try
				Dim strTemp, strTemp2 As String
				' The email is spliced into both fixed texts at many points, so the derived
				' value depends on every character of the email.
				Dim a As String = "V2Vidlantic YouTube Do most video sites like YouTube, Google, Myspace,The program is easy to use, just specify the URL for the video you want to download and click start, everthing will be done.It also aMP4 Video Co" & Email & "nverter, an professional" & Email & " DVD video MP4 converter, can convert alm" & Email & "ost all popular video formats such as DVD VoB, AVI, MPEG, 3GP, 3G2, Animated GIF, MOV, MP4, H264, RM, WMV to MP4, Apple TV video" & Email & ", PSP AVC Video, iPhosupport converting videos to specific video formats like AVI, MPEG4, DivX, XviD, iPod Video, iPhone format, youtubetoconverterMPEG, WMV, RAdvanced con" & Email & "verting settings allow you to" & Email & " adjust the quality of the video, and yo" & Email & "u can disable video or audio of tYouTuBetomp3 you want to convert.ne Video, 3G" & Email & "P, 3G2, SWF, M4A, MP3, MP4, WAV, OGG, AA" & Email & "C and AC3. " & Email & "etc. ne MP4 video easily and fast, convert audio formats like AC3, WMA, MP2, OGG, WAV, APE, CUE, CDA, AAC, M4A, MP3 to MP3, M4A, AAC directly. llows you to convert downloaded videos for iPod, iPhone, PSP, Cell Phone, Windows Media, Xvid and MP3.Note: fro" & Email & "m time to time Yo" & Email & "uTube c hanges " & Email & "their video fil" & Email & "es hosting r" & Email & "outine. So our YouTube download programs stop working. We work hard and usually fix such problems within a day or so and update your program automatically."
				Dim a2 As String = "V2Video Converter is a powerful, versatile video conversion software , which" & Email & " can Convert video between almost any form" & Email & "ats:AVVideo Converter for Mac is a powerful Mac" & Email & " video converter which can convert video files from one format to another format andCrop Video:Let you crop propropre video to remove black video sides. Trim " & Email & "Movie:Allow you to trim yo" & Email & "ur video files" & Email & " to capture yo" & Email & "ur favorite clips. Update your to Update Mod" & Email & "ule. Although YouTube changes their video files ho" & Email & "sting routine and YouTube download programs stop working, we work hard and usually fix such problems quickly and update your program automatically. contains no spyware or adware. It'nver" & Email & "t video to audio " & Email & "for Mac OS X users" & Email & ". It supports all video popular formats indcluding flv, MyoutubecovnerterPEG1, MPEG2, MP4, 3GP, 3G2, MOV, AVI, Mpeg TS/TP (for HD Video), etc. Video Converter for Mac can also c" & Email & "onvert video to audio formats including WA" & Email & "V, OGG, 3GP, Mp3 and M4A.I (DivX, XviD, etc.), DV AVI, MP4 (inc. Sony PSP and Apple iPod), WMV, 3" & Email & "GP, 3G2, QuickTime (MOV, QT), SWF, DVD, VO" & Email & "B, VRO,MPG, MPEG 1,2,4, DAT, VCD, SVCD, ASF, ASX, MJPEG, H.263, H.264, Real Video (RM, RMVB), DVR-MS, MKV, OGM, FLV."

				' Both characters sit at fixed positions before the first place the email is
				' inserted, so they never change with the email.
				Dim str_N As String = a.Substring(21, 1)
				Dim str_0 As String = a.Substring(24, 1)

				' Every "0" is stripped from each Tools.Enc result, here and below, so the
				' lengths of these strings can vary with their content.
				strTemp = Tools.Enc(str_N, 32).Replace("0", "")
				strTemp2 = Tools.Enc(str_0, 32).Replace("0", "")

				Dim v As String = a & strTemp & a & strTemp2 & a
				Dim s As String = Tools.Enc(a2, 32).Replace("0", "")
				Dim str2 As String = Tools.Enc(s & Tools.Enc(v, 32).Replace("0", ""), 32).Replace("0", "")
				' Keeps the 22 characters from index 3 plus the last 3 characters, 25 in all.
				' A str2 shorter than 25 characters throws, which is caught, and the code is
				' rejected.
				str2 = str2.Substring(3, 22) & str2.Substring(str2.Length - 3)
				Dim s2 As String = ""
				' Each character is replaced by its character code written out in decimal, for
				' example "A" becomes "65" and "z" becomes "122", so s2 holds only digits.
				For ii As Integer = 0 To str2.Length - 1
					s2 &= Asc(str2.Substring(ii, 1))
				Next

				' The 20 digits from index 2 are the expected code, and strCode must equal
				' them exactly.
				Dim str As String = s2.Substring(2, 20)
				Return str = strCode
			Catch

			End Try

			' Any exception during the derivation lands here and rejects the code.
			Return False
		End Function
	End Class
End Class
