''' <summary>
''' Members after Requesting count up from 0, so Waitting is 5 here while ConvertStatus.Waitting is
''' 0; convert between them by name, not by value.
''' </summary>
Public Enum DownloadStatus
    Requesting = 0
    Downloading
    Complete
    Stopped
    [Error]
    Waitting
End Enum

Public Enum ConvertStatus
    Waitting = 0
    Converting
    Complete
    [Error]
    Stopped
End Enum

Public Enum Tab
    None
    Search
    Download
    Playlist
End Enum

Public Enum messageBoxStyle
    Critical
    Information
    Question
End Enum

Public Enum PlayStatus
    Playing
    Paused
    Stopped
End Enum
