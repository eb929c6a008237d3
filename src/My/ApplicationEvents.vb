Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Runs before frmMain is created: a second copy shows the still-running message and ends;
        ''' the first reads its settings, licence and output profiles and creates the video library.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not SingleInstance.CreateMutex() Then
                Tools.messageBox.showErrorMessagebox(Lang.commIsStillRunning.Replace("[#AppName#]", App.Name), Nothing, True)
                e.Cancel = True
                Return
            End If
            Config.Read()
            Reg.Init()
            VideoConverter.ReadProfile()
            App.AV = New ApowersoftVideo.ApowersoftVideo
        End Sub
    End Class
End Namespace
