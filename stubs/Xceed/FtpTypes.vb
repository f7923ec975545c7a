' Stand-in for the types of Xceed's FTP library (Xceed.Ftp) that the toolbox uses: states, items
' of a folder listing, server replies and event arguments, written from the toolbox's calls.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Ftp

    Public Enum FtpClientState
        NotConnected
        Connecting
        Connected
        Disconnecting
        ChangingUser
        ChangingCurrentFolder
        ChangingToParentFolder
        GettingCurrentFolder
        GettingFolderContents
        CreatingFolder
        DeletingFile
        DeletingFolder
        RenamingFile
        SendingCustomCommand
        SendingFile
        SendingMultipleFiles
        ReceivingFile
        ReceivingMultipleFiles
    End Enum

    Public Enum FtpItemType
        File
        Folder
        Link
        Unknown
    End Enum

    Public Enum RepresentationType
        Ascii
        Binary
    End Enum

    Public Enum MultipleFileTransferErrorAction
        Abort
        Ignore
        Retry
    End Enum

    ''' <summary>One complete reply of the server, one or more lines.</summary>
    Public Class FtpReply
        Public ReadOnly Property Lines As String()

        Friend Sub New(ByVal lines As String())
            Me.Lines = lines
        End Sub

        ''' <summary>The three-digit reply code.</summary>
        Friend ReadOnly Property Code As Integer
            Get
                Return Integer.Parse(Lines(0).Substring(0, 3), CultureInfo.InvariantCulture)
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Lines)
        End Function
    End Class

    ''' <summary>An item of a folder listing, read from a Unix "ls -l" line.</summary>
    Public Class FtpItemInfo
        Private Shared ReadOnly s_unixLine As New Regex(
            "^(?<type>[-dlbcps])\S{9}\S*\s+\d+\s+\S+\s+\S+\s+(?<size>\d+)\s+(?<month>[A-Za-z]{3})\s+(?<day>\d{1,2})\s+(?<when>\d{1,2}:\d{2}|\d{4})\s(?<name>.+)$")

        Public ReadOnly Property Name As String
        Public ReadOnly Property Type As FtpItemType
        Public ReadOnly Property Size As Long
        Public ReadOnly Property DateTime As DateTime

        Private Sub New(ByVal name As String, ByVal type As FtpItemType, ByVal size As Long, ByVal dateTime As DateTime)
            Me.Name = name
            Me.Type = type
            Me.Size = size
            Me.DateTime = dateTime
        End Sub

        ''' <summary>The item of a listing line, or Nothing for a line that names none ("total 8").</summary>
        Friend Shared Function Parse(ByVal line As String) As FtpItemInfo
            Dim m As Match = s_unixLine.Match(line)
            If Not m.Success Then Return Nothing

            Dim type As FtpItemType
            Dim name As String = m.Groups("name").Value
            Select Case m.Groups("type").Value
                Case "-"
                    type = FtpItemType.File
                Case "d"
                    type = FtpItemType.Folder
                Case "l"
                    type = FtpItemType.Link
                    ' "name -> target"
                    Dim arrow As Integer = name.IndexOf(" -> ", StringComparison.Ordinal)
                    If arrow >= 0 Then name = name.Substring(0, arrow)
                Case Else
                    type = FtpItemType.Unknown
            End Select

            Dim month As Integer = "JanFebMarAprMayJunJulAugSepOctNovDec".IndexOf(m.Groups("month").Value, StringComparison.OrdinalIgnoreCase) \ 3 + 1
            Dim day As Integer = Integer.Parse(m.Groups("day").Value, CultureInfo.InvariantCulture)
            Dim [when] As String = m.Groups("when").Value
            Dim stamp As DateTime
            If [when].Contains(":") Then
                ' Recent items give the time and no year: the year is this one, unless that is
                ' still to come.
                Dim parts As String() = [when].Split(":"c)
                stamp = New DateTime(Now.Year, month, day, Integer.Parse(parts(0), CultureInfo.InvariantCulture), Integer.Parse(parts(1), CultureInfo.InvariantCulture), 0)
                If stamp > Now.AddDays(1) Then stamp = stamp.AddYears(-1)
            Else
                stamp = New DateTime(Integer.Parse([when], CultureInfo.InvariantCulture), month, day)
            End If

            Return New FtpItemInfo(name, type, Long.Parse(m.Groups("size").Value, CultureInfo.InvariantCulture), stamp)
        End Function
    End Class

    Public Class FtpItemInfoList
        Inherits List(Of FtpItemInfo)
    End Class

    Public Class CommandSentEventArgs
        Inherits EventArgs
        Public ReadOnly Property Command As String

        Friend Sub New(ByVal command As String)
            Me.Command = command
        End Sub
    End Class

    Public Class ReplyReceivedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Reply As FtpReply

        Friend Sub New(ByVal reply As FtpReply)
            Me.Reply = reply
        End Sub
    End Class

    Public Class ParsingListingLineEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As FtpItemInfo
        ''' <summary>Set to False to leave the item out of the listing.</summary>
        Public Property Valid As Boolean = True

        Friend Sub New(ByVal item As FtpItemInfo)
            Me.Item = item
        End Sub
    End Class

    Public Class TransferringFileEventArgs
        Inherits EventArgs
        Public ReadOnly Property LocalFilename As String
        Public ReadOnly Property RemoteFilename As String

        Friend Sub New(ByVal localFilename As String, ByVal remoteFilename As String)
            Me.LocalFilename = localFilename
            Me.RemoteFilename = remoteFilename
        End Sub
    End Class

    Public Class FileTransferStatusEventArgs
        Inherits EventArgs
        ''' <summary>How much of the current file has gone, 0 to 100.</summary>
        Public ReadOnly Property BytesPercent As Integer
        ''' <summary>The speed of the whole transfer call so far.</summary>
        Public ReadOnly Property AllBytesPerSecond As Long

        Friend Sub New(ByVal bytesPercent As Integer, ByVal allBytesPerSecond As Long)
            Me.BytesPercent = bytesPercent
            Me.AllBytesPerSecond = allBytesPerSecond
        End Sub
    End Class

    Public Class MultipleFileTransferErrorEventArgs
        Inherits EventArgs
        Public ReadOnly Property Exception As Exception
        Public ReadOnly Property LocalItemName As String
        Public ReadOnly Property RemoteItemName As String
        Public ReadOnly Property RemoteItemType As FtpItemType
        ''' <summary>What the transfer does next; Abort unless a handler says otherwise.</summary>
        Public Property Action As MultipleFileTransferErrorAction = MultipleFileTransferErrorAction.Abort

        Friend Sub New(ByVal exception As Exception, ByVal localItemName As String, ByVal remoteItemName As String, ByVal remoteItemType As FtpItemType)
            Me.Exception = exception
            Me.LocalItemName = localItemName
            Me.RemoteItemName = remoteItemName
            Me.RemoteItemType = remoteItemType
        End Sub
    End Class

End Namespace
