Option Explicit On
Option Strict On

Public Class ctlLoading
    ''' <summary>
    ''' Only builds the designer layout: animated picture filling above a bottom-docked caption.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
