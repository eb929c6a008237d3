''' <summary>
''' Empty transfer window; all of its content comes from its designer layout.
''' </summary>
Public Class frmiTunes

End Class
