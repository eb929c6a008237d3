Public Class frmLoad

    Private Const CS_DROPSHADOW As Integer = &H20000

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The Or keeps the base class styles and only adds the shadow bit.
            cp.ClassStyle = (cp.ClassStyle Or CS_DROPSHADOW)
            Return cp
        End Get
    End Property

    Private Sub frmLoad_Load(sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.logo
        Me.Text = App.Name
        lblCopyright.Text = App.Copyright
        ' Puts the right edge 10 pixels inside the form; the link below aligns to that edge.
        lblCopyright.Left = Me.Width - lblCopyright.Width - 10
        Me.BackgroundImage = My.Resources.about
        llHomePage.Text = App.urlHome
        llHomePage.Left = lblCopyright.Right - llHomePage.Width
    End Sub

    Private Sub llHomePage_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llHomePage.LinkClicked
        ' Opens App.urlHome rather than the label's text.
        Tools.Open(App.urlHome)
    End Sub
End Class
