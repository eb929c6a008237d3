Imports System.IO
Imports System.Xml

''' <summary>
''' Holds every interface text as a shared property that starts in English and is overwritten when a
''' language file is loaded. InitLanguage scans the Lang folder beside the program and fills
''' Languages with one LanguageInfo per XML file whose root element has a LangName attribute.
''' ChangeLanguage passes a FileSafeName to LoadLanguage, which finds that entry, reads each section's
''' attributes in a fixed order into the properties, and then raises onLanguageChanged so that
''' listeners can read the new values. InitLanguage must have filled Languages before any change of
''' language. The nested Layout class positions and sizes groups of controls, which helps when
''' translated captions change their widths.
''' </summary>
Class Lang
    ''' <summary>
    ''' Raised by ChangeLanguage after LoadLanguage returns, including when the name was not found or
    ''' loading stopped partway, so handlers may see unchanged or partly updated strings.
    ''' </summary>
    Public Shared Event onLanguageChanged()
    ''' <summary>
    ''' Stays Nothing until InitLanguage accepts at least one file, and grows by one slot for each
    ''' accepted file. If it is still Nothing, the For Each in LoadLanguage throws, and LoadLanguage's own
    ''' Catch reports that error.
    ''' </summary>
    Public Shared Property Languages As LanguageInfo()
    ''' <summary>
    ''' Describes one language file. The defaults describe English, and InitLanguage never assigns
    ''' Culture, so every scanned entry keeps "en-us".
    ''' </summary>
    Public Class LanguageInfo
        Public Property DisplayName As String = "English"
        Public Property Image As System.Drawing.Image = Nothing
        ''' <summary>
        ''' Holds the expected flag path even when no such PNG exists, in which case Image stays
        ''' Nothing.
        ''' </summary>
        Public Property ImageFullName As String = ""
        ''' <summary>
        ''' File name without folder or extension. LoadLanguage matches the name it receives against
        ''' this value, so callers must pass it exactly as it was scanned.
        ''' </summary>
        Public Property FileSafeName As String = "English"
        Public Property FileFullName As String = ""
        Public Property Culture As String = "en-us"
    End Class
    'Reading language info from language file
    Public Shared Sub InitLanguage()
        ' The outer Try covers only the directory listing: if the Lang folder is missing, GetFiles
        ' throws, the message is logged, and Languages keeps whatever it held before.
        Try

            ' Lists only the top level of the folder. The order of the files decides each
            ' language's index in Languages.
            Dim fs As String() = Directory.GetFiles(Application.StartupPath + "\Lang")
            ' Counts accepted files only, so a file that fails leaves no empty slot in the array.
            Dim i As Integer = 0
            For Each f In fs
                ' The extension is compared in lower case, so "German.XML" is accepted just like
                ' "german.xml".
                If Path.GetExtension(f).ToLower() = ".xml" Then
                    ' The inner Try means that one unreadable or malformed file is logged and
                    ' skipped while the scan goes on with the remaining files.
                    Try
                        Dim fileSafeName As String = Path.GetFileNameWithoutExtension(f)
                        Dim doc As New XmlDocument
                        ' With no resolver, the loader does not fetch external DTDs or entities
                        ' named in the language file.
                        doc.XmlResolver = Nothing
                        doc.Load(f)
                        ' Reading General Info
                        Dim xn As XmlNode = doc.SelectSingleNode("/Zenvitor")
                        ' If the root element or its LangName attribute is missing,
                        ' SelectSingleNode or Attributes returns Nothing and .Value throws, so the
                        ' file is skipped before anything is added to the array.
                        Dim DisplayName As String = xn.Attributes("LangName").Value.Trim()
                        Dim img As Image = Nothing
                        ' The flag image is looked up by the XML file's base name with a .png
                        ' extension in Config.dirLang, so "...\French.xml" pairs with "French.png"
                        ' in that folder.
                        Dim ImgFullName As String = Config.dirLang + "\" + Path.GetFileNameWithoutExtension(f) + ".png"
                        If File.Exists(ImgFullName) Then
                            ' Image.FromFile keeps the PNG file open for as long as the Image
                            ' object lives.
                            img = System.Drawing.Image.FromFile(ImgFullName)
                        End If
                        'Save languages info to array.
                        ReDim Preserve Languages(i)
                        ' The ReDim Preserve just above has grown the array to i + 1 slots and
                        ' kept the earlier entries, so slot i is the new empty last one.
                        Languages(i) = New LanguageInfo
                        Dim langInfo As LanguageInfo = Languages(i)
                        langInfo.DisplayName = DisplayName
                        langInfo.FileSafeName = fileSafeName
                        langInfo.Image = img
                        langInfo.FileFullName = f
                        langInfo.ImageFullName = ImgFullName
                        ' Reached only after every step above has succeeded, so i always equals
                        ' the number of accepted languages.
                        i += 1
                    Catch ex As Exception
                        ' Only the message is passed to Tools.log, and the scan continues with the
                        ' next file.
                        Tools.log(ex.Message)
                    End Try
                End If
            Next
        Catch ex As Exception
            Tools.log(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' These English defaults remain in effect until LoadLanguage overwrites them. Because loading
    ''' stops at the first missing attribute, the properties read before it hold the new language
    ''' and the rest keep their previous values.
    ''' </summary>
    Public Shared Property commOutput As String = "Output"
    Public Shared Property commCompleted As String = "Complete"
    Public Shared Property commSpeed As String = "Speed"
    Public Shared Property commSelectFolder As String = "Please select a folder"
    Public Shared Property commSearching As String = "Searching... Please wait"
    Public Shared Property commNowPlaying As String = "Now playing:"
    ''' <summary>
    ''' LoadLanguage stores the [#AppName#] token unchanged, both here and in the loaded text, and
    ''' never replaces it.
    ''' </summary>
    Public Shared Property commIsStillRunning As String = "The [#AppName#] is still running  ..."
    Public Shared Property commExitConfirm As String = "Are you sure you want to exit?"
    Public Shared Property commInputKeywords As String = "Input keywords of the music..."
    Public Shared Property commDontAsk As String = "Don't ask me again"
    Public Shared Property commDontShow As String = "Don't show this again"
    Public Shared Property commShare As String = "Share"
    ''' <summary>
    ''' Keeps a [#Twitter#] token in the text. LoadLanguage does not substitute it.
    ''' </summary>
    Public Shared Property commShareItOn As String = "Share it on [#Twitter#]"
    Public Shared Property commFileInformation As String = "File information"
    Public Shared Property commSaveAs As String = "Save as"
    Public Shared Property commSearchNoMusic As String = "Sorry, no related music has been found!"
    Public Shared Property commCloseActionTitle As String = "Close button action"
    Public Shared Property commCloseActionMinimizeToSystemTray As String = "Minimize to system tray"
    Public Shared Property commCloseActionExitProgram As String = "Exit program"
    Public Shared Property commShowMainWindow As String = "Click here to show main window again"
    Public Shared Property commRemoveConfirm As String = "Are you sure you want to remove it?"

    ''' <summary>
    ''' Loaded from the "HowtoTips" attribute of the common section, whose casing differs from this
    ''' property's name.
    ''' </summary>
    Public Shared Property commHowToTips As String = "Enter video URL or keywords..."


    'Dec 8,2013
    Public Shared Property btnPause As String = "Pause"
    ''' <summary>
    ''' Button captions, loaded from the button section in the same order as they appear below.
    ''' </summary>
    Public Shared Property btnResume As String = "Resume"
    Public Shared Property btnRemove As String = "Remove"
    Public Shared Property btnSettings As String = "Settings"
    Public Shared Property btnPlay As String = "Play"
    Public Shared Property btnOpenFolder As String = "Open folder"
    Public Shared Property btnStart As String = "Start"
    Public Shared Property btnRename As String = "Rename"
    Public Shared Property btnCreate As String = "Create"
    Public Shared Property btnDelete As String = "Delete"
    Public Shared Property btnOK As String = "OK"
    Public Shared Property btnCancel As String = "Cancel"
    Public Shared Property btnYes As String = "Yes"
    Public Shared Property btnNo As String = "No"
    Public Shared Property btnRegister As String = "Register"
    Public Shared Property btnOrderNow As String = "Order now"
    Public Shared Property btnEvaluate As String = "Evaluate"
    Public Shared Property btnClose As String = "Close"
    Public Shared Property btnOpen As String = "Open"
    Public Shared Property btnHelp As String = "Help"
    Public Shared Property btnStop As String = "Stop"
    Public Shared Property btnAdd As String = "Add"
    Public Shared Property btnClear As String = "Clear"
    Public Shared Property btnSave As String = "Save"
    Public Shared Property btnExit As String = "Exit"
    Public Shared Property btnSearchMusic As String = "Search Music"
    Public Shared Property btnCopyToClipboard As String = "Copy to clipboard"
    Public Shared Property btnAddToDownload As String = "Add to Download"
    Public Shared Property btnViewLogs As String = "View logs"
    Public Shared Property btnAddLocalMusic As String = "Add local music"
    Public Shared Property btnAddFolder As String = "Add folder"
    ''' <summary>
    ''' LoadLanguage appends "..." to the loaded AddFolder and AddFiles texts, while these two defaults
    ''' have no such ending.
    ''' </summary>
    Public Shared Property btnAddFiles As String = "Add files"

    ''' <summary>
    ''' Menu captions, loaded from the menu section.
    ''' </summary>
    Public Shared Property menuRemoveSelected As String = "Remove selected"
    Public Shared Property menuClearAll As String = "Cleal all"
    Public Shared Property menuCheckAll As String = "Check all"
    Public Shared Property menuUncheckAll As String = "Uncheck all"
    Public Shared Property menuSelectAll As String = "Select all"
    Public Shared Property menuSettings As String = "Settings"
    Public Shared Property menuLanguage As String = "Language"
    Public Shared Property menuTools As String = "Tools"
    Public Shared Property menuHelp As String = "Help"
    Public Shared Property menuOnlineSupport As String = "Online Support"
    Public Shared Property menuRegister As String = "Register"
    Public Shared Property menuSupport As String = "Support"
    Public Shared Property menuAbout As String = "About"
    Public Shared Property menuShowMainWindow As String = "Show Main Window"
    Public Shared Property menuDownloadLogs As String = "Download Logs"
    Public Shared Property menuDeleteFromDisk As String = "Delete from Hard Disk"
    Public Shared Property menuCheckforUpdates As String = "Check for updates"


    ''' <summary>
    ''' Also read from the menu section, after CheckUpdates.
    ''' </summary>
    Public Shared Property menuClearComplete As String = "Clear completed"
    Public Shared Property menuCopyVideoUrl As String = "Copy video URL"


    'Settings
    Public Shared Property settingsExitConfirm As String = "Confirm before exiting the application"
    ''' <summary>
    ''' Loaded from the "PlaySound" attribute. The settings section uses shorter attribute names
    ''' than these properties.
    ''' </summary>
    Public Shared Property settingsDownloadPlaySound As String = "Play sound when music finishes downloading"
    Public Shared Property settingsDownloadMaxCount As String = "Maximum simultaneous downloads"
    Public Shared Property settingsConfirmRemoveDownload As String = "Confirm before removing download tasks"
    Public Shared Property settingsConfirmDeleteMusic As String = "Confirm before deleting files from playlist"

    'Register 
    Public Shared Property registerUnRegister As String = "Unregistered"
    ''' <summary>
    ''' Never read from the register section: LoadLanguage copies btnRegister into it.
    ''' </summary>
    Public Shared Property registerRegister As String = "Register"
    Public Shared Property registerBenefits As String = "Purchase now and get these benefits:"
    Public Shared Property registerBenefits1 As String = "1, You will not see any more reminders."
    Public Shared Property registerBenefits2 As String = "2, All trial version limitations will be removed."
    Public Shared Property registerBenefits3 As String = "3, Free updates within the same major version."
    Public Shared Property registerBenefits4 As String = "4, Free lifetime technical support by email."
    Public Shared Property registerBenefits5 As String = "5, 30-day money back guarantee."
    Public Shared Property registerThankYou As String = "Thank you for your registration"
    Public Shared Property registerCaseSensitive As String = "Note: Email address is case-sensitive."
    Public Shared Property registerEmailAddress As String = "Email Address"
    Public Shared Property registerRegistrationCode As String = "Registration Code"
    Public Shared Property registerChangeLicense As String = "Change license code"
    ''' <summary>
    ''' Keeps a [#...#] token that LoadLanguage does not replace.
    ''' </summary>
    Public Shared Property registerRegisteredFor As String = "Registered for [#email@email.com#]"
    Public Shared Property registerTechnicalSupport As String = "Technical support"
    ''' <summary>
    ''' This default contains a real line break. The loaded value gets one only where the file
    ''' writes [#NewLine#], because LoadLanguage replaces that token for this string alone.
    ''' </summary>
    Public Shared Property registerInvalidEmail As String = "Invalid Email address!" & vbCrLf & "Please make sure you enter a correct E-mail address."
    Public Shared Property registerInvalidCode As String = "Invalid registeration code!"
    Public Shared Property registerTrialVersionReminder As String = "Trial Version Reminder"
    Public Shared Property registerLimitations As String = "Trial version limitations"
    Public Shared Property registerLimitations1 As String = "1, You can download only one piece of music at the same time."
    Public Shared Property registerLimitations2 As String = "2, You can only record 3 minutes audio and music."
    Public Shared Property registerLimitations3 As String = "3, Pop up trial version reminder and wait 5 seconds."
    Public Shared Property registerLearnMore As String = "Learn more about it"

    ' Update
    Public Shared Property updateNewVersion As String = "A new version of [#AppName#] is available.[#NewLine#]Do you want to upgrade now?"
    ''' <summary>
    ''' The update texts come from the update section. The [#NewLine#] and [#AppName#] tokens in
    ''' updateNewVersion are left unreplaced by LoadLanguage.
    ''' </summary>
    Public Shared Property updateLatestVersion As String = "You are using the latest version!"

    'Feb 11, 2014 
    Public Shared Property video2mp3DeleteVideo As String = "Don't delete video file after converting complete"
    Public Shared Property video2mp3ExampleUrl As String = "e.g: http://www.youtube.com/watch?v=Y1xs_xPb46M"
    ''' <summary>
    ''' Read from the video2mp3 section together with the two properties above.
    ''' </summary>
    Public Shared Property video2mp3ConvertLocalFile As String = "Convert local video file"

    'Mar 17, 2014
    Public Shared Property video2mp3OutputSetting As String = "Output settings"
    ''' <summary>
    ''' Output-settings captions, also read from the video2mp3 section.
    ''' </summary>
    Public Shared Property video2mp3OutputFormat As String = "Output format"
    Public Shared Property video2mp3SampleRate As String = "Sample Rate"
    Public Shared Property video2mp3Channels As String = "Channels"
    ''' <summary>
    ''' Filled from the file's "Codec" attribute, not from an attribute named Encoder.
    ''' </summary>
    Public Shared Property video2mp3Encoder As String = "Encoder"
    Public Shared Property video2mp3Bitrate As String = "Bit rate"
    ''' <summary>
    ''' Tab captions, which are the first section LoadLanguage reads.
    ''' </summary>
    Public Shared Property tabSearch As String = "Search"
    Public Shared Property tabDownload As String = "Download"
    Public Shared Property tabPlaylist As String = "Playlist"
    ''' <summary>
    ''' Finds the file whose FileSafeName equals LangName and copies the attributes of each section
    ''' into the shared properties, section by section in a fixed order. Every listed attribute is
    ''' required: the first missing section or attribute throws a NullReferenceException, which ends
    ''' the load, so everything read before it keeps the new text. A name with no matching file
    ''' returns quietly and changes nothing.
    ''' </summary>
    Private Shared Sub LoadLanguage(LangName As String)
        Try
            Dim doc As New XmlDocument
            ' Keeps the loader from fetching external DTDs or entities named in the language file.
            doc.XmlResolver = Nothing
            Dim fullName As String = ""
            ' Takes the first entry whose FileSafeName matches, so if two entries share a name the
            ' one earlier in the array wins.
            For Each lang In Languages
                If lang.FileSafeName = LangName Then
                    fullName = lang.FileFullName
                    Exit For
                End If
            Next
            ' Returns without any message. ChangeLanguage still raises onLanguageChanged
            ' afterwards.
            If fullName = "" Then
                Return
            End If
            doc.Load(fullName)
            'Reading Tab Info
            Dim xn As XmlNode = Nothing
            ' If the section is missing, xn is Nothing and the first .Attributes call throws,
            ' which jumps to the Catch.
            xn = doc.SelectSingleNode("/Zenvitor/tab")
            With xn
                ' Trim removes spaces and line breaks around the attribute value, so indentation
                ' inside the XML does not reach the user interface.
                tabSearch = .Attributes("search").Value.Trim()
                tabDownload = .Attributes("download").Value.Trim
                tabPlaylist = .Attributes("playlist").Value.Trim
            End With

            'Reading common language strings.
            xn = doc.SelectSingleNode("/Zenvitor/common")
            With xn
                ' Some attribute names differ from the property names: NoMusic feeds
                ' commSearchNoMusic.
                commOutput = .Attributes("Output").Value.Trim()
                commCompleted = .Attributes("Completed").Value.Trim()
                commSpeed = .Attributes("Speed").Value.Trim()
                commSelectFolder = .Attributes("SelectFolder").Value.Trim()
                commSearching = .Attributes("Searching").Value.Trim()
                commInputKeywords = .Attributes("InputKeywords").Value.Trim()

                commNowPlaying = .Attributes("NowPlaying").Value.Trim()
                commIsStillRunning = .Attributes("IsStillRunning").Value.Trim()
                commExitConfirm = .Attributes("ExitConfirm").Value.Trim()
                commDontAsk = .Attributes("DonntAsk").Value.Trim()
                commShare = .Attributes("Share").Value.Trim()
                commShareItOn = .Attributes("ShareItOn").Value.Trim()
                commFileInformation = .Attributes("FileInformation").Value.Trim()
                commSaveAs = .Attributes("SaveAs").Value.Trim()
                commSearchNoMusic = .Attributes("NoMusic").Value.Trim()
                commCloseActionTitle = .Attributes("CloseActionTitle").Value.Trim()
                commCloseActionMinimizeToSystemTray = .Attributes("CloseActionMinimizeToSystemTray").Value.Trim()
                commCloseActionExitProgram = .Attributes("CloseActionExitProgram").Value.Trim()
                commShowMainWindow = .Attributes("ShowMainWindow").Value.Trim()
                commRemoveConfirm = .Attributes("RemoveConfirm").Value.Trim()
                ' The attribute name's casing, "HowtoTips", must match the file exactly, because
                ' XML attribute names are case-sensitive.
                commHowToTips = .Attributes("HowtoTips").Value.Trim()
                commDontShow = .Attributes("DonntShow").Value.Trim()
            End With


            'Reading button language strings.
            xn = doc.SelectSingleNode("/Zenvitor/button")
            With xn
                btnPause = .Attributes("Pause").Value.Trim()
                btnResume = .Attributes("Resume").Value.Trim()
                btnRemove = .Attributes("Remove").Value.Trim()
                btnSettings = .Attributes("Settings").Value.Trim()
                btnPlay = .Attributes("Play").Value.Trim()
                btnOpenFolder = .Attributes("OpenFolder").Value.Trim()
                btnStart = .Attributes("Start").Value.Trim()
                btnRename = .Attributes("Rename").Value.Trim()
                btnCreate = .Attributes("Create").Value.Trim()
                btnDelete = .Attributes("Delete").Value.Trim()
                btnOK = .Attributes("OK").Value.Trim()
                btnCancel = .Attributes("Cancel").Value.Trim()
                btnYes = .Attributes("Yes").Value.Trim()
                btnNo = .Attributes("No").Value.Trim()
                btnRegister = .Attributes("Register").Value.Trim()
                btnOrderNow = .Attributes("OrderNow").Value.Trim()
                btnEvaluate = .Attributes("Evaluate").Value.Trim()
                btnClose = .Attributes("Close").Value.Trim()
                btnOpen = .Attributes("Open").Value.Trim()
                btnHelp = .Attributes("Help").Value.Trim()
                btnStop = .Attributes("Stop").Value.Trim()
                btnAdd = .Attributes("Add").Value.Trim()
                btnClear = .Attributes("Clear").Value.Trim()

                btnSave = .Attributes("Save").Value.Trim()
                btnExit = .Attributes("Exit").Value.Trim()
                btnSearchMusic = .Attributes("SearchMusic").Value.Trim()
                btnCopyToClipboard = .Attributes("CopyToClipboard").Value.Trim()
                btnAddToDownload = .Attributes("AddToDownload").Value.Trim()
                btnViewLogs = .Attributes("ViewLogs").Value.Trim()
                btnAddLocalMusic = .Attributes("AddLocalMusic").Value.Trim()
                ' These two captions get "..." appended, so the language file should hold the text
                ' without the ellipsis.
                btnAddFolder = .Attributes("AddFolder").Value.Trim() & "..."
                btnAddFiles = .Attributes("AddFiles").Value.Trim() & "..."
            End With

            'Reading menu language strings.
            xn = doc.SelectSingleNode("/Zenvitor/menu")
            With xn
                menuRemoveSelected = .Attributes("RemoveSelected").Value.Trim()
                menuClearAll = .Attributes("ClearAll").Value.Trim()
                menuCheckAll = .Attributes("CheckAll").Value.Trim()
                menuUncheckAll = .Attributes("UncheckAll").Value.Trim()
                menuSelectAll = .Attributes("SelectAll").Value.Trim()
                menuSettings = .Attributes("Settings").Value.Trim()
                menuLanguage = .Attributes("Language").Value.Trim()
                menuTools = .Attributes("Tools").Value.Trim()
                menuHelp = .Attributes("Help").Value.Trim()
                menuOnlineSupport = .Attributes("OnlineSupport").Value.Trim()
                ' "..." is appended to the Register, About, ShowMainWindow and DownloadLogs menu
                ' texts, so the file should not include it.
                menuRegister = .Attributes("Register").Value.Trim() & "..."
                menuSupport = .Attributes("Support").Value.Trim()
                menuAbout = .Attributes("About").Value.Trim() & "..."
                menuShowMainWindow = .Attributes("ShowMainWindow").Value.Trim() & "..."
                menuDownloadLogs = .Attributes("DownloadLogs").Value.Trim() & "..."
                menuDeleteFromDisk = .Attributes("DeleteFromDisk").Value.Trim()
                ' Read from the "CheckUpdates" attribute.
                menuCheckforUpdates = .Attributes("CheckUpdates").Value.Trim()

                menuClearComplete = .Attributes("ClearComplete").Value.Trim()
                menuCopyVideoUrl = .Attributes("CopyVideoUrl").Value.Trim()
            End With


            'Reading setting language strings.
            xn = xn.SelectSingleNode("/Zenvitor/settings")
            ' An XPath that begins with "/" is evaluated from the document root even when it is
            ' called on a node, so xn here is the settings element.
            With xn
                settingsExitConfirm = .Attributes("ExitConfirm").Value.Trim()
                ' MaxCount and PlaySound are read in the opposite order to their declarations,
                ' which has no effect because each value is assigned on its own.
                settingsDownloadMaxCount = .Attributes("MaxCount").Value.Trim()
                settingsDownloadPlaySound = .Attributes("PlaySound").Value.Trim()
                settingsConfirmRemoveDownload = .Attributes("DownloadConfirmRemove").Value.Trim()
                settingsConfirmDeleteMusic = .Attributes("PlaylistConfirmDelete").Value.Trim()
            End With

            'Reading register language strings.
            xn = doc.SelectSingleNode("/Zenvitor/register")
            With xn
                ' Copies the caption already loaded from the button section, so the button section
                ' must be read before this one.
                registerRegister = btnRegister
                registerUnRegister = .Attributes("Unregistered").Value.Trim()
                registerBenefits = .Attributes("Benefits").Value.Trim()
                registerBenefits1 = .Attributes("Benefits1").Value.Trim()
                registerBenefits2 = .Attributes("Benefits2").Value.Trim()
                registerBenefits3 = .Attributes("Benefits3").Value.Trim()
                registerBenefits4 = .Attributes("Benefits4").Value.Trim()
                registerBenefits5 = .Attributes("Benefits5").Value.Trim()
                registerThankYou = .Attributes("ThankYou").Value.Trim()
                registerCaseSensitive = .Attributes("CaseSensitive").Value.Trim()
                registerEmailAddress = .Attributes("EmailAddress").Value.Trim()
                registerRegistrationCode = .Attributes("RegistrationCode").Value.Trim()
                registerChangeLicense = .Attributes("ChangeLicense").Value.Trim()
                registerRegisteredFor = .Attributes("RegistredFor").Value.Trim()
                registerTechnicalSupport = .Attributes("TechnicalSupport").Value.Trim()
                ' The only string in which LoadLanguage turns [#NewLine#] into a real line break.
                registerInvalidEmail = .Attributes("InvalidEmail").Value.Trim().Replace("[#NewLine#]", vbNewLine)
                registerInvalidCode = .Attributes("InvalidCode").Value.Trim()
                registerTrialVersionReminder = .Attributes("TrialVersionReminder").Value.Trim()
                registerLimitations = .Attributes("Limitations").Value.Trim()
                registerLimitations1 = .Attributes("Limitations1").Value.Trim()
                registerLimitations2 = .Attributes("Limitations2").Value.Trim()
                registerLimitations3 = .Attributes("Limitations3").Value.Trim()
                ' Read from the "LearMore" attribute, so the file must use that same spelling.
                registerLearnMore = .Attributes("LearMore").Value.Trim()
            End With

            'Reading update language strings.
            xn = doc.SelectSingleNode("/Zenvitor/update")
            With xn
                ' Stored as read, with any [#...#] tokens left in the text.
                updateNewVersion = .Attributes("NewVersionIsAvailable").Value.Trim()
                updateLatestVersion = .Attributes("LatestVersion").Value.Trim()
            End With

            'Reading video2mp3 language strings.
            xn = doc.SelectSingleNode("/Zenvitor/video2mp3")
            With xn
                video2mp3DeleteVideo = .Attributes("DeleteVideo").Value.Trim()
                video2mp3ExampleUrl = .Attributes("ExampleUrl").Value.Trim()
                video2mp3ConvertLocalFile = .Attributes("ConvertLocalFile").Value.Trim()

                video2mp3OutputFormat = .Attributes("OutputFormat").Value.Trim()
                video2mp3OutputSetting = .Attributes("OutputSetting").Value.Trim()
                video2mp3SampleRate = .Attributes("SampleRate").Value.Trim()
                video2mp3Channels = .Attributes("Channels").Value.Trim()
                ' The encoder caption comes from the "Codec" attribute.
                video2mp3Encoder = .Attributes("Codec").Value.Trim()
                video2mp3Bitrate = .Attributes("Bitrate").Value.Trim()

            End With

        Catch ex As Exception
            ' Shows the full exception text and logs it, and does not throw again. The caller's
            ' own Catch is therefore not reached, and onLanguageChanged is still raised.
            Tools.messageBox.showErrorMessagebox(ex.ToString(), Nothing, False)
            Tools.log(ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Loads the language named by LangName and then notifies listeners. The event is raised
    ''' synchronously, so an exception thrown by a handler lands in this Catch, and the handlers
    ''' that come after it do not run.
    ''' </summary>
    Public Shared Sub ChangeLanguage(LangName As String)
        Try
            LoadLanguage(LangName)
            RaiseEvent onLanguageChanged()
        Catch ex As Exception
            Tools.messageBox.showErrorMessagebox(ex.ToString(), Nothing, False)
        End Try
    End Sub
    'Layout functions.
    Public Class Layout
        ''' <summary>
        ''' The gap between items in the two right-align methods and the first LayoutInRow overload.
        ''' </summary>
        Private Shared space As Integer = 5
        ''' <summary>
        ''' Puts item1's right edge flush with the right edge of ReferenceItem, then places each
        ''' further item to the left of the one before it with a 5-pixel gap. Only Left changes.
        ''' Example: ReferenceItem.Left = 100 and Width = 200, item1.Width = 80 gives item1.Left = 220;
        ''' item2.Width = 60 gives item2.Left = 155. The chain stops at the first Nothing.
        ''' </summary>
        Public Shared Sub Align2Right(ByVal ReferenceItem As Windows.Forms.Control, ByVal item1 As Windows.Forms.Control, Optional item2 As Windows.Forms.Control = Nothing, Optional item3 As Windows.Forms.Control = Nothing, Optional item4 As Windows.Forms.Control = Nothing, Optional item5 As Windows.Forms.Control = Nothing)
            item1.Left = ReferenceItem.Left + ReferenceItem.Width - item1.Width
            If Not item2 Is Nothing Then
                item2.Left = item1.Left - item2.Width - space
                If Not item3 Is Nothing Then
                    item3.Left = item2.Left - item3.Width - space
                    If Not item4 Is Nothing Then
                        item4.Left = item3.Left - item4.Width - space
                        If Not item5 Is Nothing Then
                            item5.Left = item4.Left - item5.Width - space
                        End If
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Right-aligns item1 against the form's outer Width less 15 pixels, then chains the other
        ''' items leftwards with 5-pixel gaps and gives them item1's Top. Example: form Width 500
        ''' and item1.Width 75 give item1.Left = 410; item2.Width 50 gives item2.Left = 355. Any
        ''' item after the first Nothing is ignored.
        ''' </summary>
        Public Shared Sub Align2RightWindow(ByVal ReferenceWindow As Windows.Forms.Form, ByVal item1 As Windows.Forms.Control, Optional item2 As Windows.Forms.Control = Nothing, Optional item3 As Windows.Forms.Control = Nothing, Optional item4 As Windows.Forms.Control = Nothing, Optional item5 As Windows.Forms.Control = Nothing)
            item1.Left = ReferenceWindow.Width - item1.Width - 15
            If Not item2 Is Nothing Then
                item2.Left = item1.Left - item2.Width - space
                item2.Top = item1.Top
                If Not item3 Is Nothing Then
                    item3.Left = item2.Left - item3.Width - space
                    item3.Top = item1.Top
                    If Not item4 Is Nothing Then
                        item4.Left = item3.Left - item4.Width - space
                        item4.Top = item1.Top
                        If Not item5 Is Nothing Then
                            item5.Left = item4.Left - item5.Width - space
                            item5.Top = item1.Top
                        End If
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Moves every item to the largest Left value among them, so their left edges line up on
        ''' the one that sits furthest right. Example: Left values 10 and 25 both become 25. Top is
        ''' never changed.
        ''' </summary>
        Public Shared Sub Align2Left(ByVal item1 As Windows.Forms.Control, ByVal item2 As Windows.Forms.Control, Optional item3 As Windows.Forms.Control = Nothing, Optional item4 As Windows.Forms.Control = Nothing)
            Dim item1Left As Integer = item1.Left
            Dim item2Left As Integer = item2.Left
            Dim item3Left As Integer = 0
            Dim item4Left As Integer = 0
            If item3 IsNot Nothing Then
                item3Left = item3.Left
            End If
            If item4 IsNot Nothing Then
                item4Left = item4.Left
            End If
            Dim maxLeft As Integer = 0
            ' When item3 is Nothing, only item1 and item2 are aligned, and any item4 passed in is
            ' left untouched.
            If item3 Is Nothing Then
                maxLeft = Math.Max(item1Left, item2Left)
                item1.Left = maxLeft
                item2.Left = maxLeft
            Else
                If item4 IsNot Nothing Then
                    maxLeft = Math.Max(item1Left, Math.Max(Math.Max(item2Left, item3Left), item4Left))
                    item1.Left = maxLeft
                    item2.Left = maxLeft
                    item3.Left = maxLeft
                    item4.Left = maxLeft
                Else
                    maxLeft = Math.Max(item1Left, Math.Max(item2Left, item3Left))
                    item1.Left = maxLeft
                    item2.Left = maxLeft
                    item3.Left = maxLeft
                End If
            End If
        End Sub
        ''' <summary>
        ''' Gives every item the largest Width among them. Example: widths 70, 90 and 85 all become
        ''' 90.
        ''' </summary>
        Public Shared Sub LayoutWidth(ByVal item1 As Windows.Forms.Control, ByVal item2 As Windows.Forms.Control, Optional item3 As Windows.Forms.Control = Nothing, Optional item4 As Windows.Forms.Control = Nothing, Optional item5 As Windows.Forms.Control = Nothing)
            Dim width As Integer = 0
            width = Math.Max(item1.Width, item2.Width)
            ' The widths of item4 and item5 count toward the maximum only when each earlier
            ' optional item is also given, but the assignments below resize any item that is not
            ' Nothing.
            If Not item3 Is Nothing Then
                width = Math.Max(width, item3.Width)
                If Not item4 Is Nothing Then
                    width = Math.Max(width, item4.Width)
                    If Not item5 Is Nothing Then
                        width = Math.Max(width, item5.Width)
                    End If
                End If
            End If
            item1.Width = width
            item2.Width = width
            If Not item3 Is Nothing Then
                item3.Width = width
            End If
            If Not item4 Is Nothing Then
                item4.Width = width
            End If
            If Not item5 Is Nothing Then
                item5.Width = width
            End If
        End Sub

        ''' <summary>
        ''' Lays the items out left to right from item1's current position, setting each Left to the
        ''' previous item's right edge plus space (5). Example: item1.Left 10 and Width 50 give
        ''' item2.Left = 65; with item2.Width 40, item3.Left becomes 110. Top and Width are
        ''' untouched, and the chain stops at the first Nothing.
        ''' </summary>
        Public Shared Sub LayoutInRow(ByVal item1 As Windows.Forms.Control, ByVal item2 As Windows.Forms.Control, Optional item3 As Windows.Forms.Control = Nothing, Optional item4 As Windows.Forms.Control = Nothing, Optional item5 As Windows.Forms.Control = Nothing, Optional item6 As Windows.Forms.Control = Nothing, Optional item7 As Windows.Forms.Control = Nothing)
            item2.Left = item1.Left + item1.Width + space
            If Not item3 Is Nothing Then
                item3.Left = item2.Left + item2.Width + space
                If Not item4 Is Nothing Then
                    item4.Left = item3.Left + item3.Width + space
                    If Not item5 Is Nothing Then
                        item5.Left = item4.Left + item4.Width + space
                        If Not item6 Is Nothing Then
                            item6.Left = item5.Left + item5.Width + space
                            If Not item7 Is Nothing Then
                                item7.Left = item6.Left + item6.Width + space
                            End If
                        End If
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Works like the other overload but takes the gap as an argument and accepts at most six
        ''' items. A distance of 0 places the items edge to edge, and a negative distance makes them
        ''' overlap. Example: distance 8, item1.Left 0 and Width 30 give item2.Left = 38.
        ''' </summary>
        Public Shared Sub LayoutInRow(ByVal distance As Integer, ByVal item1 As Windows.Forms.Control, ByVal item2 As Windows.Forms.Control, Optional item3 As Windows.Forms.Control = Nothing, Optional item4 As Windows.Forms.Control = Nothing, Optional item5 As Windows.Forms.Control = Nothing, Optional item6 As Windows.Forms.Control = Nothing)
            item2.Left = item1.Left + item1.Width + distance
            If Not item3 Is Nothing Then
                item3.Left = item2.Left + item2.Width + distance
                If Not item4 Is Nothing Then
                    item4.Left = item3.Left + item3.Width + distance
                    If Not item5 Is Nothing Then
                        item5.Left = item4.Left + item4.Width + distance
                        If Not item6 Is Nothing Then
                            item6.Left = item5.Left + item5.Width + distance
                        End If
                    End If
                End If
            End If
        End Sub
    End Class

End Class
