' Stand-in for the FTP client of Xceed's FTP library (Xceed.Ftp.FtpClient), which is not served
' here: own code written from the toolbox's calls. It speaks FTP (RFC 959) to a real server, on
' the caller's thread, raising its events there.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Ftp

    Public Class FtpClient

        Public Event CommandSent(ByVal sender As Object, ByVal e As CommandSentEventArgs)
        Public Event ReplyReceived(ByVal sender As Object, ByVal e As ReplyReceivedEventArgs)
        Public Event StateChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Disconnected(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ParsingListingLine(ByVal sender As Object, ByVal e As ParsingListingLineEventArgs)
        Public Event SendingFile(ByVal sender As Object, ByVal e As TransferringFileEventArgs)
        Public Event ReceivingFile(ByVal sender As Object, ByVal e As TransferringFileEventArgs)
        Public Event FileTransferStatus(ByVal sender As Object, ByVal e As FileTransferStatusEventArgs)
        Public Event MultipleFileTransferError(ByVal sender As Object, ByVal e As MultipleFileTransferErrorEventArgs)

        ''' <summary>Seconds to wait for the server.</summary>
        Public Property Timeout As Integer = 60
        ''' <summary>PASV when True, else PORT.</summary>
        Public Property PassiveTransfer As Boolean = True
        Public Property RepresentationType As RepresentationType = RepresentationType.Binary
        ''' <summary>Sends ALLO before each file sent.</summary>
        Public Property PreAllocateStorage As Boolean

        Private m_control As TcpClient
        Private m_reader As StreamReader
        Private m_state As FtpClientState = FtpClientState.NotConnected
        Private m_transferring As Boolean
        Private m_abortRequested As Boolean
        Private m_callStarted As DateTime
        Private m_callBytes As Long

        Public ReadOnly Property Connected As Boolean
            Get
                Return m_control IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property ServerAddress As IPAddress
            Get
                Return DirectCast(m_control.Client.RemoteEndPoint, IPEndPoint).Address
            End Get
        End Property

        Public Property State As FtpClientState
            Get
                Return m_state
            End Get
            Private Set(ByVal value As FtpClientState)
                If value <> m_state Then
                    m_state = value
                    RaiseEvent StateChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

#Region "Connection"

        ''' <summary>Connects and reads the server's greeting.</summary>
        Public Sub Connect(ByVal hostAddress As String, ByVal port As Integer)
            Licenser.Check()
            If Connected Then Throw New InvalidOperationException("The client is already connected.")
            State = FtpClientState.Connecting
            Try
                Dim client As New TcpClient()
                Dim pending As IAsyncResult = client.BeginConnect(hostAddress, port, Nothing, Nothing)
                If Not pending.AsyncWaitHandle.WaitOne(Timeout * 1000) Then
                    client.Close()
                    Throw New TimeoutException("No answer from " & hostAddress & " within " & Timeout & " seconds.")
                End If
                client.EndConnect(pending)
                client.ReceiveTimeout = Timeout * 1000
                client.SendTimeout = Timeout * 1000
                m_control = client
                m_reader = New StreamReader(client.GetStream(), Encoding.UTF8)
                Expect(ReadReply(), 2)
                State = FtpClientState.Connected
            Catch
                CloseControl()
                Throw
            End Try
        End Sub

        Public Sub Login(ByVal userName As String, ByVal password As String)
            Run(FtpClientState.Connected, Sub() SendUser(userName, password))
        End Sub

        Public Sub ChangeUser(ByVal userName As String, ByVal password As String)
            Run(FtpClientState.ChangingUser, Sub() SendUser(userName, password))
        End Sub

        ''' <summary>Sends QUIT and closes the connection, whatever the server answers.</summary>
        Public Sub Disconnect()
            RequireConnection()
            State = FtpClientState.Disconnecting
            Try
                SendCommand("QUIT")
            Catch
                ' The connection is closed below in any case.
            Finally
                CloseControl()
            End Try
        End Sub

        ''' <summary>Stops the running transfer, which then ends in an error.</summary>
        Public Sub Abort()
            If m_transferring Then m_abortRequested = True
        End Sub

#End Region

#Region "Folders and files"

        Public Function GetCurrentFolder() As String
            Return Run(FtpClientState.GettingCurrentFolder, Function() CurrentFolder())
        End Function

        Public Sub ChangeCurrentFolder(ByVal folderName As String)
            Run(FtpClientState.ChangingCurrentFolder, Sub() SendCommand("CWD " & RemotePath(folderName), 2))
        End Sub

        Public Sub CreateFolder(ByVal folderName As String)
            Run(FtpClientState.CreatingFolder, Sub() SendCommand("MKD " & RemotePath(folderName), 2))
        End Sub

        Public Sub DeleteFile(ByVal fileName As String)
            Run(FtpClientState.DeletingFile, Sub() SendCommand("DELE " & RemotePath(fileName), 2))
        End Sub

        ''' <summary>
        ''' Deletes a folder; a recursive delete empties it first. A link that the current folder
        ''' lists is no folder: it is not emptied, and the server refuses its RMD.
        ''' </summary>
        Public Sub DeleteFolder(ByVal folderName As String, ByVal recursive As Boolean)
            Run(FtpClientState.DeletingFolder,
                Sub()
                    Dim isLink As Boolean = recursive AndAlso List().Exists(Function(item) item.Type = FtpItemType.Link AndAlso item.Name = folderName)
                    RemoveFolder(RemotePath(folderName), recursive AndAlso Not isLink)
                End Sub)
        End Sub

        Public Sub RenameFile(ByVal oldName As String, ByVal newName As String)
            Run(FtpClientState.RenamingFile,
                Sub()
                    SendCommand("RNFR " & RemotePath(oldName), 3)
                    SendCommand("RNTO " & RemotePath(newName), 2)
                End Sub)
        End Sub

        ''' <summary>The items of the current folder, each passed to ParsingListingLine first.</summary>
        Public Function GetFolderContents() As FtpItemInfoList
            Return Run(FtpClientState.GettingFolderContents, Function() List())
        End Function

#End Region

#Region "Transfers"

        Public Sub SendFile(ByVal localFileName As String, ByVal remoteFileName As String, ByVal append As Boolean)
            Transfer(FtpClientState.SendingFile, Sub() Store(LocalPath(localFileName), RemotePath(remoteFileName), append))
        End Sub

        ''' <summary>Receives a file; an offset above 0 resumes it from there (REST).</summary>
        Public Sub ReceiveFile(ByVal remoteFileName As String, ByVal offset As Long, ByVal localFileName As String)
            Transfer(FtpClientState.ReceivingFile, Sub() Retrieve(RemotePath(remoteFileName), offset, LocalPath(localFileName), -1))
        End Sub

        ''' <summary>
        ''' Sends the files of a local folder that fit the mask ("folder/*") into the current remote
        ''' folder; recursive sends its subfolders too, made as remote folders when createFolders.
        ''' </summary>
        Public Sub SendMultipleFiles(ByVal localMask As String, ByVal recursive As Boolean, ByVal createFolders As Boolean)
            Dim mask As String = LocalPath(localMask)
            Transfer(FtpClientState.SendingMultipleFiles,
                Sub() KeepingFolder(Sub() StoreFolder(Path.GetDirectoryName(mask), Path.GetFileName(mask), recursive, createFolders)))
        End Sub

        ''' <summary>
        ''' Receives the remote files that fit the mask ("folder/*") into the local folder; a remote
        ''' folder named in the mask is made there under its own name, as sending makes it remotely.
        ''' </summary>
        Public Sub ReceiveMultipleFiles(ByVal remoteMask As String, ByVal localFolder As String, ByVal recursive As Boolean, ByVal createFolders As Boolean)
            Dim mask As String = RemotePath(remoteMask)
            Dim slash As Integer = mask.LastIndexOf("/"c)
            Dim remoteFolder As String = If(slash < 0, "", mask.Substring(0, slash))
            Dim target As String = LocalPath(localFolder)
            Transfer(FtpClientState.ReceivingMultipleFiles,
                Sub() KeepingFolder(
                    Sub()
                        If remoteFolder <> "" Then
                            SendCommand("CWD " & remoteFolder, 2)
                            target = Path.Combine(target, remoteFolder.Substring(remoteFolder.LastIndexOf("/"c) + 1))
                            Directory.CreateDirectory(target)
                        End If
                        RetrieveFolder(mask.Substring(slash + 1), target, recursive, createFolders)
                    End Sub))
        End Sub

#End Region

#Region "Commands and replies"

        Private Sub RequireConnection()
            If Not Connected Then Throw New InvalidOperationException("The client is not connected.")
        End Sub

        ''' <summary>Runs a call in the given state, then goes back to the state before it.</summary>
        Private Function Run(Of T)(ByVal busy As FtpClientState, ByVal work As Func(Of T)) As T
            RequireConnection()
            Dim before As FtpClientState = m_state
            State = busy
            Try
                Return work()
            Finally
                State = If(Connected, before, FtpClientState.NotConnected)
            End Try
        End Function

        Private Sub Run(ByVal busy As FtpClientState, ByVal work As Action)
            Run(busy, Function()
                          work()
                          Return True
                      End Function)
        End Sub

        Private Sub Transfer(ByVal busy As FtpClientState, ByVal work As Action)
            m_callStarted = DateTime.Now
            m_callBytes = 0
            m_abortRequested = False
            m_transferring = True
            Try
                Run(busy, work)
            Finally
                m_transferring = False
            End Try
        End Sub

        ''' <summary>Sends a command and reads its reply, which must start with one of the digits.</summary>
        Private Function SendCommand(ByVal command As String, ByVal ParamArray expected As Integer()) As FtpReply
            Send(command)
            Return Expect(ReadReply(), expected)
        End Function

        ''' <summary>Sends a command without reading its reply.</summary>
        Private Sub Send(ByVal command As String)
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(command & vbCrLf)
            m_control.GetStream().Write(bytes, 0, bytes.Length)
            RaiseEvent CommandSent(Me, New CommandSentEventArgs(command))
        End Sub

        Private Function Expect(ByVal reply As FtpReply, ByVal ParamArray expected As Integer()) As FtpReply
            If expected.Length > 0 AndAlso Array.IndexOf(expected, reply.Code \ 100) < 0 Then
                Throw New IOException(reply.ToString())
            End If
            Return reply
        End Function

        Private Function ReadReply() As FtpReply
            Dim lines As New List(Of String)
            lines.Add(ReadLine())
            ' "123-" opens a reply of several lines, which "123 " ends.
            If lines(0).Length > 3 AndAlso lines(0)(3) = "-"c Then
                Dim last As String = lines(0).Substring(0, 3) & " "
                Do
                    lines.Add(ReadLine())
                Loop Until lines(lines.Count - 1).StartsWith(last, StringComparison.Ordinal)
            End If
            Dim reply As New FtpReply(lines.ToArray())
            RaiseEvent ReplyReceived(Me, New ReplyReceivedEventArgs(reply))
            Return reply
        End Function

        Private Function ReadLine() As String
            Dim line As String = m_reader.ReadLine()
            If line Is Nothing Then
                CloseControl()
                Throw New IOException("The server closed the connection.")
            End If
            Return line
        End Function

        Private Sub CloseControl()
            If m_control Is Nothing Then
                State = FtpClientState.NotConnected
                Return
            End If
            m_control.Close()
            m_control = Nothing
            m_reader = Nothing
            State = FtpClientState.NotConnected
            RaiseEvent Disconnected(Me, EventArgs.Empty)
        End Sub

        Private Sub SendUser(ByVal userName As String, ByVal password As String)
            If SendCommand("USER " & userName, 2, 3).Code \ 100 = 3 Then
                SendCommand("PASS " & password, 2)
            End If
        End Sub

        ''' <summary>Runs work that changes the current folder, then goes back to the folder before it.</summary>
        Private Sub KeepingFolder(ByVal work As Action)
            Dim back As String = CurrentFolder()
            Try
                work()
            Finally
                If Connected Then SendCommand("CWD " & back, 2)
            End Try
        End Sub

        Private Function CurrentFolder() As String
            ' 257 "/the/folder" is the current directory; a quote in the name is doubled.
            Dim text As String = SendCommand("PWD", 2).Lines(0)
            Dim first As Integer = text.IndexOf(""""c)
            Dim last As Integer = text.LastIndexOf(""""c)
            Return text.Substring(first + 1, last - first - 1).Replace("""""", """")
        End Function

        Private Sub RemoveFolder(ByVal folderName As String, ByVal recursive As Boolean)
            If recursive Then
                KeepingFolder(
                    Sub()
                        SendCommand("CWD " & folderName, 2)
                        For Each item As FtpItemInfo In List()
                            If item.Type = FtpItemType.Folder Then
                                If item.Name <> "." AndAlso item.Name <> ".." Then RemoveFolder(item.Name, True)
                            Else
                                SendCommand("DELE " & item.Name, 2)
                            End If
                        Next
                    End Sub)
            End If
            SendCommand("RMD " & folderName, 2)
        End Sub

        Private Function List() As FtpItemInfoList
            Dim listing As New MemoryStream()
            DataCommand("LIST", listing, False, 0)
            Dim items As New FtpItemInfoList
            For Each line As String In Encoding.UTF8.GetString(listing.ToArray()).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim item As FtpItemInfo = FtpItemInfo.Parse(line)
                If item IsNot Nothing Then
                    Dim e As New ParsingListingLineEventArgs(item)
                    RaiseEvent ParsingListingLine(Me, e)
                    If e.Valid Then items.Add(item)
                End If
            Next
            Return items
        End Function

#End Region

#Region "Data connection"

        Private Sub Store(ByVal localFileName As String, ByVal remoteFileName As String, ByVal append As Boolean)
            RaiseEvent SendingFile(Me, New TransferringFileEventArgs(localFileName, remoteFileName))
            SetType()
            Using source As New FileStream(localFileName, FileMode.Open, FileAccess.Read)
                If PreAllocateStorage Then SendCommand("ALLO " & source.Length, 2)
                DataCommand(If(append, "APPE ", "STOR ") & remoteFileName, source, True, source.Length)
            End Using
        End Sub

        ''' <summary>Receives a file; size is its length when known, else -1.</summary>
        Private Sub Retrieve(ByVal remoteFileName As String, ByVal offset As Long, ByVal localFileName As String, ByVal size As Long)
            RaiseEvent ReceivingFile(Me, New TransferringFileEventArgs(localFileName, remoteFileName))
            SetType()
            If size < 0 AndAlso RepresentationType = RepresentationType.Binary Then
                Try
                    size = Long.Parse(SendCommand("SIZE " & remoteFileName, 2).Lines(0).Substring(4), CultureInfo.InvariantCulture)
                Catch ex As IOException When Connected
                    ' A server without SIZE: the progress stays at 0 until the end.
                End Try
            End If
            Using target As New FileStream(localFileName, If(offset > 0, FileMode.OpenOrCreate, FileMode.Create), FileAccess.Write)
                If offset > 0 Then
                    target.SetLength(offset)
                    target.Seek(offset, SeekOrigin.Begin)
                    SendCommand("REST " & offset, 3)
                End If
                DataCommand("RETR " & remoteFileName, target, False, size - offset)
            End Using
        End Sub

        Private Sub StoreFolder(ByVal folder As String, ByVal mask As String, ByVal recursive As Boolean, ByVal createFolders As Boolean)
            For Each file As String In Directory.GetFiles(folder, mask)
                TransferItem(FtpClientState.SendingFile, Sub() Store(file, Path.GetFileName(file), False), file, Path.GetFileName(file), FtpItemType.File)
            Next
            If Not recursive Then Return
            For Each subFolder As String In Directory.GetDirectories(folder)
                Dim name As String = Path.GetFileName(subFolder)
                If createFolders Then
                    Try
                        SendCommand("MKD " & name, 2)
                    Catch ex As IOException When Connected
                        ' It is there already.
                    End Try
                    SendCommand("CWD " & name, 2)
                    StoreFolder(subFolder, mask, True, True)
                    SendCommand("CDUP", 2)
                Else
                    StoreFolder(subFolder, mask, True, False)
                End If
            Next
        End Sub

        Private Sub RetrieveFolder(ByVal mask As String, ByVal target As String, ByVal recursive As Boolean, ByVal createFolders As Boolean)
            For Each item As FtpItemInfo In List()
                If item.Type <> FtpItemType.Folder Then
                    If item.Name Like mask Then
                        Dim localFileName As String = Path.Combine(target, item.Name)
                        TransferItem(FtpClientState.ReceivingFile, Sub() Retrieve(item.Name, 0, localFileName, item.Size), localFileName, item.Name, item.Type)
                    End If
                ElseIf recursive AndAlso item.Name <> "." AndAlso item.Name <> ".." Then
                    Dim subTarget As String = If(createFolders, Path.Combine(target, item.Name), target)
                    Directory.CreateDirectory(subTarget)
                    SendCommand("CWD " & item.Name, 2)
                    RetrieveFolder(mask, subTarget, True, createFolders)
                    SendCommand("CDUP", 2)
                End If
            Next
        End Sub

        ''' <summary>
        ''' One item of a multiple transfer, in the given state: an error raises
        ''' MultipleFileTransferError, whose Action stops, skips or tries the item again.
        ''' </summary>
        Private Sub TransferItem(ByVal busy As FtpClientState, ByVal work As Action, ByVal localItemName As String, ByVal remoteItemName As String, ByVal remoteItemType As FtpItemType)
            Dim multiple As FtpClientState = m_state
            Try
                Do
                    State = busy
                    Try
                        work()
                        Return
                    Catch ex As Exception When Connected AndAlso Not TypeOf ex Is OperationCanceledException
                        Dim e As New MultipleFileTransferErrorEventArgs(ex, localItemName, remoteItemName, remoteItemType)
                        RaiseEvent MultipleFileTransferError(Me, e)
                        If e.Action = MultipleFileTransferErrorAction.Abort Then Throw
                        If e.Action = MultipleFileTransferErrorAction.Ignore Then Return
                    End Try
                Loop
            Finally
                If Connected Then State = multiple
            End Try
        End Sub

        Private Sub SetType()
            SendCommand(If(RepresentationType = RepresentationType.Ascii, "TYPE A", "TYPE I"), 2)
        End Sub

        ''' <summary>
        ''' Opens a data connection (PASV or PORT), sends the command, and copies the local stream
        ''' to the connection (upload) or the connection to it; size is the length expected.
        ''' </summary>
        Private Sub DataCommand(ByVal command As String, ByVal local As Stream, ByVal upload As Boolean, ByVal size As Long)
            Using data As TcpClient = OpenData(command)
                Dim network As NetworkStream = data.GetStream()
                Dim ascii As Boolean = RepresentationType = RepresentationType.Ascii AndAlso command <> "LIST"
                Dim buffer(32767) As Byte
                Dim done As Long = 0
                Dim heldCR As Boolean = False
                Do
                    Dim count As Integer = If(upload, local, network).Read(buffer, 0, buffer.Length)
                    If count = 0 Then Exit Do
                    Dim chunk As Byte() = buffer.Take(count).ToArray()
                    If ascii Then chunk = If(upload, ToNetworkLines(chunk, heldCR), ToLocalLines(chunk, heldCR))
                    If upload Then network.Write(chunk, 0, chunk.Length) Else local.Write(chunk, 0, chunk.Length)
                    done += count
                    m_callBytes += count
                    If command <> "LIST" Then
                        Dim seconds As Double = Math.Max(0.001, (DateTime.Now - m_callStarted).TotalSeconds)
                        Dim percent As Integer = If(size > 0, CInt(Math.Min(100, done * 100 \ size)), 0)
                        RaiseEvent FileTransferStatus(Me, New FileTransferStatusEventArgs(percent, CLng(m_callBytes / seconds)))
                    End If
                    If m_abortRequested Then AbortData(data)
                Loop
                If heldCR AndAlso Not upload Then local.WriteByte(13)
            End Using
            Expect(ReadReply(), 2)
        End Sub

        ''' <summary>
        ''' ABOR: the server answers 426 and then 226 for a transfer it was still running, or 226
        ''' for the finished transfer and then 225, or 225 alone.
        ''' </summary>
        Private Sub AbortData(ByVal data As TcpClient)
            m_abortRequested = False
            Send("ABOR")
            data.Close()
            If ReadReply().Code <> 225 Then ReadReply()
            Throw New OperationCanceledException("The transfer was aborted.")
        End Sub

        Private Function OpenData(ByVal command As String) As TcpClient
            Dim data As TcpClient
            If PassiveTransfer Then
                ' 227 Entering Passive Mode (h1,h2,h3,h4,p1,p2).
                Dim m As Match = Regex.Match(SendCommand("PASV", 2).Lines(0), "(\d+),(\d+),(\d+),(\d+),(\d+),(\d+)")
                data = New TcpClient()
                data.Connect(String.Join(".", m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value, m.Groups(4).Value),
                             CInt(m.Groups(5).Value) * 256 + CInt(m.Groups(6).Value))
                Try
                    SendCommand(command, 1)
                Catch
                    data.Close()
                    Throw
                End Try
            Else
                Dim address As IPAddress = DirectCast(m_control.Client.LocalEndPoint, IPEndPoint).Address
                Dim listener As New TcpListener(address, 0)
                listener.Start()
                Try
                    Dim port As Integer = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
                    SendCommand("PORT " & address.ToString().Replace("."c, ","c) & "," & (port \ 256) & "," & (port Mod 256), 2)
                    SendCommand(command, 1)
                    Dim pending As IAsyncResult = listener.BeginAcceptTcpClient(Nothing, Nothing)
                    If Not pending.AsyncWaitHandle.WaitOne(Timeout * 1000) Then
                        Throw New TimeoutException("The server did not open the data connection.")
                    End If
                    data = listener.EndAcceptTcpClient(pending)
                Finally
                    listener.Stop()
                End Try
            End If
            data.ReceiveTimeout = Timeout * 1000
            data.SendTimeout = Timeout * 1000
            Return data
        End Function

        ''' <summary>ASCII sending: a bare LF becomes CR LF.</summary>
        Private Shared Function ToNetworkLines(ByVal chunk As Byte(), ByRef lastWasCR As Boolean) As Byte()
            Dim result As New List(Of Byte)
            For Each b As Byte In chunk
                If b = 10 AndAlso Not lastWasCR Then result.Add(13)
                result.Add(b)
                lastWasCR = (b = 13)
            Next
            Return result.ToArray()
        End Function

        ''' <summary>ASCII receiving: CR LF becomes the machine's line end; a CR at the end is held.</summary>
        Private Shared Function ToLocalLines(ByVal chunk As Byte(), ByRef heldCR As Boolean) As Byte()
            Dim result As New List(Of Byte)
            For Each b As Byte In chunk
                If heldCR Then
                    heldCR = False
                    If b = 10 Then
                        result.AddRange(Encoding.ASCII.GetBytes(Environment.NewLine))
                        Continue For
                    End If
                    result.Add(13)
                End If
                If b = 13 Then heldCR = True Else result.Add(b)
            Next
            Return result.ToArray()
        End Function

        ''' <summary>The toolbox joins paths with TreeView.FullPath, whose separator is "\".</summary>
        Private Shared Function RemotePath(ByVal path As String) As String
            Return Regex.Replace(path.Replace("\"c, "/"c), "/{2,}", "/")
        End Function

        Friend Shared Function LocalPath(ByVal path As String) As String
            Return RemotePath(path).Replace("/"c, IO.Path.DirectorySeparatorChar)
        End Function

#End Region

    End Class

End Namespace
