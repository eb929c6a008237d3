Imports Apowersoft.CommUtilities
Imports System.Drawing

''' <summary>
''' Shared values for the UI: list row colours, the encoder file name and the primary screen size.
''' Every getter works out its value on each call, so nothing needs setting up first.
''' </summary>
Public Class Var

    ''' <summary>
    ''' Converter.Start launches this file as the encoder process and passes it the command line it
    ''' builds.
    ''' </summary>
    Public Const FFMpegName As String = "ApowersoftConvert.dll"
    Public Shared ReadOnly Property itemsCrossColor As System.Drawing.Color
        Get
            Return Color.FromArgb(245, 250, 255)
        End Get
    End Property

    ''' <summary>
    ''' Hover and selected use the same colour, so a hovered row and a selected row look alike.
    ''' </summary>
    Public Shared ReadOnly Property itemsMouseEnterColor As System.Drawing.Color
        Get
            Return Color.FromArgb(209, 231, 249)
        End Get
    End Property

    Public Shared ReadOnly Property itemsSelectedColor As System.Drawing.Color
        Get
            Return Color.FromArgb(209, 231, 249)
        End Get
    End Property

    Public Shared ReadOnly Property itemPlayingColor As System.Drawing.Color
        Get
            Return Color.Blue
        End Get
    End Property

    Public Shared ReadOnly Property itemDowningColor As System.Drawing.Color
        Get
            Return Color.Blue
        End Get
    End Property

    Public Shared ReadOnly Property tabPageControlPanelSeparateLine As System.Drawing.Color
        Get
            Return Color.FromArgb(153, 153, 153)
        End Get
    End Property

    ''' <summary>
    ''' Read from My.Computer.Screen on every call, which gives the full bounds of the primary
    ''' screen.
    ''' </summary>
    Public Shared ReadOnly Property screenWidth As Integer
        Get
            Return My.Computer.Screen.Bounds.Width
        End Get
    End Property

    Public Shared ReadOnly Property screenHeight As Integer
        Get
            Return My.Computer.Screen.Bounds.Height
        End Get
    End Property

    Private Shared _rp As Report = Nothing
    ''' <summary>
    ''' Built on the first read from the App name, version and type; later reads return that same
    ''' instance.
    ''' </summary>
    Public Shared ReadOnly Property Report As Report
        Get
            If _rp Is Nothing Then
                _rp = New Report(App.Name, App.AppVersion, App.AppType)
            End If
            Return _rp
        End Get
    End Property

End Class
