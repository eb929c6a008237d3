Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

''' <summary>
''' A custom frame drawn as a user control. It paints the border from image panels and swaps button
''' images as the mouse moves over them. It moves the host form when the title bar is dragged and
''' reports border hit tests near its edges. It fills the options, help, language and share menus
''' and raises events for close, minimize, logo and update checks, which the host handles.
''' </summary>
Public Class mainWindow

#Region "UI"

    ''' <summary>
    ''' Hands cmsShare, which the designer leaves empty, to CommShare.LoadShareTo along with the
    ''' share text, home URL and current language, so the share entries are built at run time.
    ''' </summary>
    Public Sub LoadShareTo()
        Apowersoft.CommUtilities.CommShare.LoadShareTo(cmsShare, App.ShareText, App.urlHome, Config.appLanguage)
    End Sub

    ''' <summary>
    ''' These events only report the click. Closing, minimizing, the logo action and the update
    ''' check are left to whoever subscribes, and nothing happens if no one does.
    ''' </summary>
    Public Event onCloseClick()
    Public Event onMinimumClick()
    Public Event onLogoClick()
    Public Event onCheckUpdates()
    Private _form As Form = Nothing
    ''' <summary>
    ''' The host form this frame moves and sizes. Dragging and the hit test both read it, so it must
    ''' be set before the user interacts with the frame.
    ''' </summary>
    Public Property form() As Form
        Get
            Return _form
        End Get
        Set(ByVal value As Form)
            ' If value is Nothing, _form is still cleared before the BackColor call throws, and
            ' the exception is only logged.
            Try
                _form = value
                ' Setting the form's BackColor and TransparencyKey to the same color makes every
                ' part of the form still painted in that color see-through, so the visible window
                ' takes its outline from this control's images.
                _form.BackColor = Color.FromArgb(1, 12, 32)
                _form.TransparencyKey = Color.FromArgb(1, 12, 32)
                _form.Icon = My.Resources.logo
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' mouse_offset is subtracted from the screen cursor position to get the form's new location
    ''' while dragging. ismove gates that dragging and is cleared on mouse up over the title bar
    ''' panels.
    ''' </summary>
    Private mouse_offset As Point
    Private ismove As Boolean = False

    ''' <summary>
    ''' Releases the mouse capture this control took on mouse down, so the message sent next acts on
    ''' a free mouse.
    ''' </summary>
    <DllImport("user32.dll")> Public Shared Function ReleaseCapture() As Boolean

    End Function
    ''' <summary>
    ''' Declared with Integer wParam and lParam, so it only carries small numeric values such as the
    ''' command code passed in btnResize_MouseDown.
    ''' </summary>
    <DllImport("user32.dll")> Public Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

    End Function

    ''' <summary>
    ''' The Windows message that asks a window which part of it lies under the cursor. WndProc
    ''' answers it below.
    ''' </summary>
    Const WM_NCHITTEST As Integer = &H84
    Const WM_SYSCOMMAND As Integer = &H112    'MOVE CONTORL
    Const WM_CLOSE As Integer = &H10        'CLOSE CONTORL
    ''' <summary>
    ''' Standard Windows hit-test codes that WndProc writes into m.Result to report a point as lying
    ''' on a border or corner.
    ''' </summary>
    Const HTLEFT As Integer = 10        'left
    Const HTRIGHT As Integer = 11        'right
    Const HTTOP As Integer = 12          'top
    Const HTTOPLEFT As Integer = 13
    Const HTTOPRIGHT As Integer = 14
    Const HTBOTTOM As Integer = 15
    Const HTBOTTOMLEFT As Integer = 16
    Const HTBOTTOMRIGHT As Integer = 17
    ''' <summary>
    ''' Width in pixels of the band along each edge that WndProc treats as border or corner.
    ''' </summary>
    Private space As Integer = 10

    Public Sub New()

        ' -- The InitializeComponent() is required for Windows Forms designer support.
        InitializeComponent()

        ' The buttons and separators are listed from right to left. The loop lines each one up
        ' flush against the left edge of the one before it, all along the top.
        Dim topControls As Control() = {btnHelp, line2, btnShare, line1, btnOptions}

        'Adjust Position of Buttons
        For i As Integer = 0 To topControls.Length - 1
            topControls(i).Top = 0
            If i > 0 Then
                ' With the designer sizes, btnHelp stays at 335 (width 39). line2 goes to 335 - 1
                ' = 334, btnShare to 334 - 39 = 295, line1 to 295 - 1 = 294 and btnOptions to 294
                ' - 42 = 252.
                topControls(i).Left = topControls(i - 1).Left - topControls(i).Width
            End If
        Next

        ' --backgroundImage
        pTopLeft.BackgroundImage = My.Resources.topbg_left
        pTopLoop.BackgroundImage = My.Resources.topbg_loop
        pTopRight.BackgroundImage = My.Resources.topbg_right

        pMainLeft.BackgroundImage = My.Resources.main_bg_left
        pMainRight.BackgroundImage = My.Resources.main_bg_right

        pBottomLeft.Image = My.Resources.bottom_bg_left
        pBottomLoop.BackgroundImage = My.Resources.bottom_bg_loop
        pBottomRight.Image = My.Resources.bottom_bg_right

        line1.Image = My.Resources.top_bg_menu_sperate_line
        line2.Image = My.Resources.top_bg_menu_sperate_line

        ' A press on any of the three title bar panels goes to frmMain_MouseDown, the start of the
        ' drag that frmMain_MouseMove carries on and frmMain_MouseUp ends.
        AddHandler pTopLeft.MouseDown, AddressOf frmMain_MouseDown
        AddHandler pTopLoop.MouseDown, AddressOf frmMain_MouseDown
        AddHandler pTopRight.MouseDown, AddressOf frmMain_MouseDown
    End Sub
#Region "Process Button effect"

    ''' <summary>
    ''' Each button uses three images: 1 is normal, 2 is hover and 3 is pressed. Down shows 3, enter
    ''' shows 2, and leave or up goes back to 1.
    ''' </summary>
    Private Sub btnOptions_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseDown
        btnOptions.Image = My.Resources.main_options3
    End Sub

    ''' <summary>
    ''' Despite the MouseHover name, this handles MouseEnter, so the hover image appears as soon as
    ''' the cursor enters, with no hover delay.
    ''' </summary>
    Private Sub btnOptions_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.MouseEnter
        btnOptions.Image = My.Resources.main_options2
    End Sub

    Private Sub btnOptions_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.MouseLeave
        btnOptions.Image = My.Resources.main_options1
    End Sub

    ''' <summary>
    ''' Releasing the mouse shows the normal image even if the cursor is still over the button. The
    ''' hover image only comes back on the next MouseEnter.
    ''' </summary>
    Private Sub btnOptions_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseUp
        btnOptions.Image = My.Resources.main_options1
    End Sub

    Private Sub btnHelp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHelp.MouseDown
        btnHelp.Image = My.Resources.main_help3
    End Sub

    Private Sub btnHelp_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseEnter
        btnHelp.Image = My.Resources.main_help2
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        btnHelp.Image = My.Resources.main_help1
    End Sub

    Private Sub btnHelp_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHelp.MouseUp
        btnHelp.Image = My.Resources.main_help1
    End Sub

    Private Sub btnShare_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnShare.MouseDown
        btnShare.Image = My.Resources.share3
    End Sub

    Private Sub btnShare_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShare.MouseEnter
        btnShare.Image = My.Resources.share2
    End Sub

    Private Sub btnShare_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShare.MouseLeave
        btnShare.Image = My.Resources.share1
    End Sub

    Private Sub btnShare_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnShare.MouseUp
        btnShare.Image = My.Resources.share1
    End Sub

    ''' <summary>
    ''' The logo has two images only: logo2 for both pressed and hover, and logo1 otherwise.
    ''' </summary>
    Private Sub picLogo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogo.MouseDown
        picLogo.Image = My.Resources.logo2
    End Sub

    Private Sub picLogo_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogo.MouseEnter
        picLogo.Image = My.Resources.logo2
    End Sub

    Private Sub picLogo_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogo.MouseLeave
        picLogo.Image = My.Resources.logo1
    End Sub

    Private Sub picLogo_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogo.MouseUp
        picLogo.Image = My.Resources.logo1
    End Sub

    Private Sub btnMin_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMin.MouseDown
        btnMin.Image = My.Resources.main_mini3
    End Sub

    Private Sub btnMin_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMin.MouseEnter
        btnMin.Image = My.Resources.main_mini2
    End Sub

    Private Sub btnMin_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMin.MouseLeave
        btnMin.Image = My.Resources.main_mini1
    End Sub

    Private Sub btnMin_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMin.MouseUp
        btnMin.Image = My.Resources.main_mini1
    End Sub

    ''' <summary>
    ''' The close button takes the main_max image set, with the same 1, 2 and 3 state pattern as the
    ''' others.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.Image = My.Resources.main_max3
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.main_max2
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.main_max1
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.main_max1
    End Sub


#End Region
#End Region

#Region "Language"
    ''' <summary>
    ''' Runs on every onLanguageChanged after InitLanguage subscribes it, and puts the current Lang
    ''' strings back into the menus. Some strings get a trailing "..." to mark items that open a
    ''' window.
    ''' </summary>
    Public Sub ChangeLanguageText()
        menuOptions.Text = Lang.menuSettings
        menuLanguage.Text = Lang.menuLanguage

        menuOnlineHelp.Text = Lang.menuOnlineSupport
        menuRegister.Text = Lang.menuRegister
        menuCheckForUpdates.Text = Lang.menuCheckforUpdates & "..."
        menuAbout.Text = Lang.menuAbout

        menuShowLog.Text = Lang.btnViewLogs & "..."
        menuSupport.Text = Lang.menuSupport & "..."

        ' The share menu is rebuilt here so that its entries follow the newly chosen language.
        LoadShareTo()

        ' Register is hidden only for registered giveaway or public licenses. This method only
        ' ever hides it and never shows it again.
        If Reg.Registered Then
            If Reg.License.IsGiveawayLicense("") OrElse Reg.License.IsPublicLicense("") Then
                menuRegister.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Meant to be called once. A second call would add a second set of language items and a second
    ''' handler subscription.
    ''' </summary>
    Public Sub InitLanguage()
        Try
            ' Subscribing before the calls below means any onLanguageChanged they raise already
            ' reaches ChangeLanguageText.
            AddHandler Lang.onLanguageChanged, AddressOf ChangeLanguageText
            Lang.InitLanguage()

            Dim menuLanguageItem As System.Windows.Forms.ToolStripMenuItem
            For Each langinfo As Lang.LanguageInfo In Lang.Languages
                ' Each language has its own Try, so one bad entry is logged and skipped without
                ' losing the rest of the list.
                Try
                    menuLanguageItem = New System.Windows.Forms.ToolStripMenuItem
                    With menuLanguageItem
                        .Text = langinfo.DisplayName
                        .Image = langinfo.Image
                        .ImageScaling = ToolStripItemImageScaling.None
                        ' The Tag holds FileSafeName, the form stored in appLanguage. That is why
                        ' the current language is matched against the Tag and not the display
                        ' text.
                        .Tag = langinfo.FileSafeName
                        If appLanguage = .Tag Then
                            .Checked = True
                        End If
                        AddHandler .Click, AddressOf LanguageItemClick
                    End With
                    menuLanguage.DropDownItems.Add(menuLanguageItem)
                Catch ex As Exception
                    log(ex.Message)
                End Try
            Next

            ' Applies the saved language once the menu is built, so the strings and the share menu
            ' match it from the start.
            Lang.ChangeLanguage(appLanguage)

        Catch ex As Exception
            log(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Wired by AddHandler in InitLanguage, so sender is always one of the language items.
    ''' </summary>
    Private Sub LanguageItemClick(ByVal sender As ToolStripMenuItem, ByVal e As EventArgs)
        Try
            If Config.appLanguage <> sender.Tag Then
                'Change language variables
                Config.appLanguage = sender.Tag
                Lang.ChangeLanguage(Config.appLanguage)

                ' Only the clicked item stays checked, so the menu always marks exactly one
                ' language after a change.
                For Each mnu As ToolStripMenuItem In menuLanguage.DropDownItems
                    If mnu Is sender Then
                        mnu.Checked = True
                    Else
                        mnu.Checked = False
                    End If
                Next
            End If
        Catch ex As Exception
            log(ex.Message)
        End Try
    End Sub

    Private Sub ChangeLanguageItem(ByVal langName As String)
        Try
            For Each mnu As ToolStripMenuItem In menuLanguage.DropDownItems
                If mnu.Text = langName Then
                    mnu.Checked = True
                Else
                    mnu.Checked = False
                End If
            Next
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Opens the menu at offset 0, btnOptions.Height from the button, which puts its top-left
    ''' corner just under the button's bottom-left corner.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptions.Click
        Try
            cmsOptions.Show(btnOptions, 0, btnOptions.Height)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Try
            cmsHelp.Show(btnHelp, 0, btnHelp.Height)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Raising the event runs the subscribers right away, so an exception they throw lands in this
    ''' Catch and is logged.
    ''' </summary>
    Private Sub btnMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMin.Click
        Try
            RaiseEvent onMinimumClick()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            RaiseEvent onCloseClick()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub picLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogo.Click
        Try
            RaiseEvent onLogoClick()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

#Region "frmMain move"
    ''' <summary>
    ''' Starts a drag of the host form from the title bar: frmMain_MouseMove keeps the cursor at
    ''' this offset from the form's top-left until frmMain_MouseUp.
    ''' </summary>
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If form IsNot Nothing Then
            mouse_offset = New Point(MousePosition.X - form.Left, MousePosition.Y - form.Top)
            ismove = True
        End If
    End Sub

    ''' <summary>
    ''' Ends a drag. Later mouse moves over the title bar no longer move the form until ismove is
    ''' set again.
    ''' </summary>
    Private Sub frmMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pTopLeft.MouseUp, pTopLoop.MouseUp, pTopRight.MouseUp
        ismove = False

    End Sub

    ''' <summary>
    ''' Moves the form only while a drag is active, form is set, and the left or right button is
    ''' held. Any error is swallowed, so a failed move just leaves the form where it was.
    ''' </summary>
    Private Sub frmMain_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pTopLeft.MouseMove, pTopLoop.MouseMove, pTopRight.MouseMove
        Try
            If Not form Is Nothing Then
                If ismove Then
                    If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
                        ' MousePosition is in screen coordinates. For example, a cursor at (500,
                        ' 300) with mouse_offset (120, 20) puts the form at (380, 280).
                        Dim pos As Point = Sender.findform.MousePosition
                        pos.Offset(-mouse_offset.X, -mouse_offset.Y)
                        form.Location = pos
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "disable draggingform"

    ''' <summary>
    ''' Pressing the bottom edge, the right edge or the bottom-right grip releases capture and sends
    ''' WM_SYSCOMMAND with the size code of that side (61446, 61442 or 61448) to the host form. That
    ''' hands the rest of the drag to the system.
    ''' </summary>
    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pBottomLoop.MouseDown, pMainRight.MouseDown, pBottomRight.MouseDown
        ReleaseCapture()
        SendMessage(form.Handle, WM_SYSCOMMAND, If(sender Is pBottomLoop, 61446, If(sender Is pMainRight, 61442, 61448)), 0)
    End Sub

    ''' <summary>
    ''' Lets the base handle every message first, then overrides only the WM_NCHITTEST answer for
    ''' points in the border band.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Because the base runs first, m.Result already holds its answer, and any point not
        ' matched below keeps it.
        MyBase.WndProc(m)

        Try
            Select Case m.Msg
                Case WM_NCHITTEST
                    ' LParam packs the screen x in its low 16 bits and y in its high 16 bits,
                    ' both signed, as they are left of or above the primary monitor.
                    ' PointToClient then makes the point relative to this control.
                    Dim pos As Point = New Point(CInt(m.LParam.ToInt64() << 48 >> 48), CInt(m.LParam.ToInt64() << 32 >> 48))
                    pos = Me.PointToClient(pos)
                    ' When the form is maximized no border codes are returned, so its edges
                    ' cannot be grabbed.
                    If Not form.WindowState = FormWindowState.Maximized Then
                        ' For a client size of 740 by 675 and a space of 10, point (5, 670)
                        ' has X <= 10 and Y >= 665, so it returns HTBOTTOMLEFT. Point (300, 5)
                        ' returns HTTOP.
                        If pos.X <= space Then
                            If pos.Y <= space Then
                                m.Result = HTTOPLEFT
                            ElseIf pos.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = HTBOTTOMLEFT
                            Else
                                m.Result = HTLEFT
                            End If
                        ElseIf pos.X >= (Me.ClientSize.Width - space) Then
                            If pos.Y <= space Then
                                m.Result = HTTOPRIGHT
                            ElseIf pos.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = HTBOTTOMRIGHT
                            Else
                                m.Result = HTRIGHT
                            End If
                        Else
                            ' Points in the middle columns that are away from the top and
                            ' bottom bands are left with the base result.
                            If pos.Y <= space Then
                                m.Result = HTTOP
                            ElseIf pos.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = HTBOTTOM
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Application related"

    ''' <summary>
    ''' Opens options as a modal dialog, so the frame waits here until the dialog closes.
    ''' </summary>
    Private Sub menuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuOptions.Click
        Try
            frmOptions.ShowDialog()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub menuAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuAbout.Click
        Try
            frmAbout.ShowDialog()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub menuHomePage_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Open(urlHome)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub menuOnlineHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuOnlineHelp.Click
        Try
            Open(urlHowToUse)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole log file into a string and shows it in a log message box owned by frmMain.
    ''' </summary>
    Private Sub menuShowLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuShowLog.Click
        Try
            messageBox.showLogInfo(getStringFromFile(fileLog), frmMain, True)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub menuRegister_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuRegister.Click
        Try
            frmReg.ShowDialog()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' No Try here, unlike the other handlers. The subscriber runs the update check, and its
    ''' exceptions are not caught in this method.
    ''' </summary>
    Private Sub menuCheckForUpdates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuCheckForUpdates.Click
        RaiseEvent onCheckUpdates()
    End Sub

    ''' <summary>
    ''' Builds a feedback session from the app's name, version, language and type. It fills in the
    ''' support and forum links, uses the registered email as the contact, attaches the log file and
    ''' picks the email provider route.
    ''' </summary>
    Private Sub menuSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSupport.Click
        Try
            Dim supportFeedback As New Apowersoft.CommUtilities.Feedback(App.reportName, App.AppVersion, appLanguage, App.AppType, True)
            supportFeedback.ParentWindow = frmMain
            supportFeedback.UrlSupport = App.urlSupport
            supportFeedback.UrlForum = App.WebForum

            'populate user supplied information
            supportFeedback.Contact = Reg.UserEmail

            ' Add extra files 
            supportFeedback.AddLogFile(fileLog)

            ' use one of the popular email providers to submit feedback
            supportFeedback.FeedbackType = Apowersoft.CommUtilities.enumFeedbackType.Provider

            ' All properties are set before this call, so the session starts with everything
            ' already in place.
            supportFeedback.StartFeedback(True)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Drops the share menu under the button the same way as the options and help menus, showing
    ''' whatever LoadShareTo last put in it.
    ''' </summary>
    Private Sub btnShare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShare.Click
        Try
            cmsShare.Show(btnShare, 0, btnShare.Height)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub
End Class
