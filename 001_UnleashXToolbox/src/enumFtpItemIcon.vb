''' <summary>
''' Picks an FTP entry's icon: an open or closed folder or link, or a file.
''' </summary>
Public Enum enumFtpItemIcon
    ClosedFolder
    OpenedFolder
    File
    ClosedLink
    OpenedLink
End Enum
