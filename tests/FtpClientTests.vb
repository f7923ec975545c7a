Imports System.Globalization
Imports System.IO
Imports UnleashXToolbox
Imports Xceed.Ftp

''' <summary>The FTP Client as the main window opens it, against a pyftpdlib server.</summary>
Public Class FtpClientTests
    Implements IDisposable

    ''' <summary>
    ''' Each test has its own server. Root is the folder the Xbox login sees; Other is the folder
    ''' the anonymous login sees after a change of user.
    ''' </summary>
    Private ReadOnly server As New FtpServer
    ''' <summary>
    ''' This local folder receives files from the server and sends files to it; Dispose deletes it.
    ''' </summary>
    Private ReadOnly local As String = FtpServer.NewFolder()
    Private ReadOnly main As frmMain = frmMain.Start()
    Private ReadOnly client As frmFTPClient

    Public Sub New()
        ' Licenser.Check passes for every test except the one that turns this off again.
        Licenser.AllowedForTests = True
        File.WriteAllText(Path.Combine(server.Root, "a.txt"), "hello")
        Directory.CreateDirectory(Path.Combine(server.Root, "docs", "deep"))
        File.WriteAllText(Path.Combine(server.Root, "docs", "inner.txt"), "inner")
        File.WriteAllText(Path.Combine(server.Root, "docs", "deep", "low.txt"), "low")
        ' The link gets the relative target "docs", so the server lists an "l" line whose name
        ' carries " -> docs", which FtpItemInfo.Parse removes.
        Process.Start("ln", "-s docs " & Path.Combine(server.Root, "link")).WaitForExit()
        main.Show()
        main.btnFTPClient.PerformClick()
        ' Single fails unless the main window's button opened exactly one client window.
        client = Application.OpenForms.OfType(Of frmFTPClient).Single()
    End Sub

#Region "Helpers"

    ''' <summary>Connects through the connect dialog and gives the windows seen.</summary>
    Private Function Connect(Optional ByVal password As String = "Xbox", Optional ByVal port As Integer = 0) As List(Of String)
        ' The only step fills the connect dialog and presses OK. A port of 0 means the test
        ' server's own port.
        Using answers As New Dialogs(Sub(f)
                                         Dim dialog As frmFTPConnect = DirectCast(f, frmFTPConnect)
                                         dialog.txtHostAddress.Text = "127.0.0.1"
                                         dialog.txtPort.Value = If(port = 0, server.Port, port)
                                         dialog.txtUserName.Text = "Xbox"
                                         dialog.txtPassword.Text = password
                                         dialog.cmdOk.PerformClick()
                                     End Sub)
            ' The toolbar handler is called directly, as a click on Connect would call it. Seen is
            ' returned before Dispose stops the timer.
            client.tlbMain_ButtonClick(client.tlbMain, New ToolBarButtonClickEventArgs(client.btnConnect))
            Return answers.Seen
        End Using
    End Function

    ''' <summary>Answers the name dialog with a name.</summary>
    Private Shared Function Name(ByVal text As String) As Action(Of Form)
        ' Answers the name dialog used by create folder and rename.
        Return Sub(f)
                   DirectCast(f, frmFTPItemName).txtName.Text = text
                   DirectCast(f, frmFTPItemName).cmdOk.PerformClick()
               End Sub
    End Function

    Private Sub RemoteButton(ByVal button As ToolBarButton)
        ' A toolbar click is simulated by calling the click handler with the chosen button.
        client.tlbRemoteFolderContent_ButtonClick(client.tlbRemoteFolderContent, New ToolBarButtonClickEventArgs(button))
    End Sub

    Private Sub LocalButton(ByVal button As ToolBarButton)
        client.tlbLocalFolderContent_ButtonClick(client.tlbLocalFolderContent, New ToolBarButtonClickEventArgs(button))
    End Sub

    ''' <summary>
    ''' Selects exactly the named items and deselects all others, so earlier selections never carry
    ''' over.
    ''' </summary>
    Private Shared Sub Choose(ByVal list As ListView, ByVal ParamArray names As String())
        For Each item As ListViewItem In list.Items
            item.Selected = names.Contains(item.Text)
        Next
    End Sub

    Private Shared Function Names(ByVal list As ListView) As String()
        ' The names are sorted, so assertions do not depend on the list's own order.
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Selects a local folder as a user would: the drive, then each folder below it, each
    ''' shown by expanding the one above.</summary>
    Private Sub SelectLocalFolder(ByVal folder As String)
        ' The local tree has one root per drive; on this system it is "/". Each Expand fills a
        ' node's children before the next name is looked up among them.
        Dim node As TreeNode = client.trvLocalDir.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "/")
        client.trvLocalDir.SelectedNode = node
        For Each part As String In folder.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            node.Expand()
            node = node.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = part)
            client.trvLocalDir.SelectedNode = node
        Next
    End Sub

    ''' <summary>A folder node under the root, shown by expanding the root.</summary>
    Private Function RemoteNode(ByVal text As String) As TreeNode
        ' The root is expanded first, because its folder nodes exist only after that.
        client.trvRemoteDir.Nodes(0).Expand()
        Return client.trvRemoteDir.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = text)
    End Function

    Private ReadOnly Property Log As String
        Get
            Return client.txtConnectionLogInformation.Text
        End Get
    End Property

#End Region

    <Fact>
    Public Sub WithoutALicenceConnectShowsTheLicenceError()
        ' With the check failing, the first use of the client throws LicenseException, and the
        ' window reports it as a connect error.
        Licenser.AllowedForTests = False

        Dim seen As List(Of String) = Connect()

        ' The windows seen are the connect dialog and then the error box, whose message carries
        ' the licence text.
        Assert.Equal(2, seen.Count)
        Assert.StartsWith("Error: An error occured while trying to connect to host.", seen(1))
        Assert.Contains("is not valid", seen(1))
        Assert.True(client.btnConnect.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectLogsInAndShowsTheRemoteRoot()
        ' Only the connect dialog appears, so no error box was opened.
        Assert.Equal({"UX TB: Ftp Client Connect Dialog: "}, Connect())

        Assert.Equal("/", client.trvRemoteDir.Nodes(0).Text)
        Assert.Equal({"a.txt", "docs", "link"}, Names(client.lsvRemoteFiles))
        Assert.Contains("> USER Xbox", Log)
        ' The password is masked in the log, and the plain one never appears.
        Assert.Contains("> PASS ****", Log)
        Assert.DoesNotContain("PASS Xbox", Log)
        ' 230 is the server's reply to a successful login.
        Assert.Contains("< 230", Log)
        Assert.Equal("Connected (127.0.0.1)", client.pnlConnectionStatus.Text)
        Assert.False(client.btnConnect.Enabled)
        Assert.True(client.btnDisconnect.Enabled And client.mnuActionDisconnect.Enabled And client.btnChangeUser.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectErrorsShowTheErrorBoxAndCancelKeepsTheValues()
        Dim wrongPassword As List(Of String) = Connect("wrong")
        ' The second window is the login error, and it quotes the server's 530 reply.
        Assert.StartsWith("Error: An error occured whily trying to login.", wrongPassword(1))
        Assert.Contains("530", wrongPassword(1))
        Assert.True(client.btnConnect.Enabled)
        ' A failed login leaves the remote tree empty and the status unchanged.
        Assert.Equal(0, client.trvRemoteDir.Nodes.Count)
        Assert.Equal("Not connected", client.pnlConnectionStatus.Text)

        ' FreePort gives a port with no listener, so the connection itself fails.
        Dim noServer As List(Of String) = Connect(port:=FtpServer.FreePort())
        Assert.StartsWith("Error: An error occured while trying to connect to host.", noServer(1))

        ' Cancel leaves the values of the last accepted dialog.
        Dim shown As String = Nothing
        ' The first dialog changes the host and cancels; the second reads the host it opens with.
        ' That read proves the change was dropped.
        Using answers As New Dialogs(Sub(f)
                                         DirectCast(f, frmFTPConnect).txtHostAddress.Text = "elsewhere"
                                         Dialogs.Press("Cancel")(f)
                                     End Sub,
                                     Sub(f)
                                         shown = DirectCast(f, frmFTPConnect).txtHostAddress.Text
                                         Dialogs.Press("Cancel")(f)
                                     End Sub)
            client.mnuActionConnect.PerformClick()
            client.mnuActionConnect.PerformClick()
            ' Two windows and no more means neither cancel caused an error box.
            Assert.Equal(2, answers.Seen.Count)
        End Using
        Assert.Equal("127.0.0.1", shown)
    End Sub

    <Fact>
    Public Sub BrowsingShowsFilesFoldersAndLinks()
        Connect()

        Dim items As Dictionary(Of String, ListViewItem) = client.lsvRemoteFiles.Items.Cast(Of ListViewItem).ToDictionary(Function(i) i.Text)
        ' Files show their size, and folders show an empty size column.
        Assert.Equal("5 bytes", items("a.txt").SubItems(1).Text)
        Assert.Equal(FtpItemType.File, DirectCast(items("a.txt").Tag, FtpItemInfo).Type)
        Assert.Equal("", items("docs").SubItems(1).Text)
        Assert.Equal(FtpItemType.Folder, DirectCast(items("docs").Tag, FtpItemInfo).Type)
        Assert.Equal(FtpItemType.Link, DirectCast(items("link").Tag, FtpItemInfo).Type)
        ' Listing times carry only minutes, so the lower bound allows one minute before the file's
        ' UTC write time.
        Dim shown As DateTime = DateTime.Parse(items("a.txt").SubItems(2).Text)
        Assert.InRange(shown, File.GetLastWriteTimeUtc(Path.Combine(server.Root, "a.txt")).AddMinutes(-1), DateTime.UtcNow)
        ' Only folders and links are in the tree.
        Assert.Equal({"docs", "link"}, client.trvRemoteDir.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

        ' Expanding a folder node lists it.
        RemoteNode("docs").Expand()
        Assert.Equal({"deep", "inner.txt"}, Names(client.lsvRemoteFiles))

        ' A double-click on a folder or a link in the list opens it.
        client.trvRemoteDir.SelectedNode = client.trvRemoteDir.Nodes(0)
        Choose(client.lsvRemoteFiles, "link")
        Dialogs.Raise(client.lsvRemoteFiles, "OnDoubleClick")
        ' Opening the link selects its tree node, and the list shows the folder it points to.
        Assert.Equal("link", client.trvRemoteDir.SelectedNode.Text)
        Assert.Equal({"deep", "inner.txt"}, Names(client.lsvRemoteFiles))
        Choose(client.lsvRemoteFiles, "deep")
        Dialogs.Raise(client.lsvRemoteFiles, "OnDoubleClick")
        Assert.Equal({"low.txt"}, Names(client.lsvRemoteFiles))
    End Sub

    <Fact>
    Public Sub RemoteTransferReceivesFilesAndFolderTrees()
        ' Byte(3000000) has an upper bound of 3000000, so the file is 3,000,001 bytes, large
        ' enough for progress to be sampled.
        File.WriteAllBytes(Path.Combine(server.Root, "big.bin"), New Byte(3000000) {})
        Connect()
        SelectLocalFolder(local)
        Dim progress As New List(Of String)
        ' The 1 ms timer records the status panels and progress bar while the transfer pumps the
        ' message loop.
        Using watch As New Timer With {.Interval = 1}
            AddHandler watch.Tick, Sub() progress.Add(client.pnlProgressInfo.Text & "|" & client.pnlSpeed.Text & "|" & client.pgbTransfer.Value)
            watch.Start()
            Choose(client.lsvRemoteFiles, "a.txt", "docs", "big.bin")
            RemoteButton(client.btnRemoteTransfer)
        End Using

        Assert.Equal("hello", File.ReadAllText(Path.Combine(local, "a.txt")))
        Assert.Equal("inner", File.ReadAllText(Path.Combine(local, "docs", "inner.txt")))
        Assert.Equal("low", File.ReadAllText(Path.Combine(local, "docs", "deep", "low.txt")))
        Assert.Equal(3000001, New FileInfo(Path.Combine(local, "big.bin")).Length)
        Assert.Equal({"a.txt", "big.bin", "docs"}, Names(client.lsvLocalFiles))
        ' At least one sample names big.bin while it is received and shows a speed.
        Assert.Contains(progress, Function(p) p.StartsWith("Receiving : big.bin|") AndAlso p.Contains("/Sec|"))
        ' After the transfer, the panels are cleared and the bar is back at 0.
        Assert.Equal({"", "", "0"}, {client.pnlProgressInfo.Text, client.pnlSpeed.Text, client.pgbTransfer.Value.ToString})

        ' A double-click on a file receives it too.
        File.WriteAllText(Path.Combine(server.Root, "docs", "inner.txt"), "changed")
        client.trvRemoteDir.SelectedNode = RemoteNode("docs")
        Choose(client.lsvRemoteFiles, "inner.txt")
        Dialogs.Raise(client.lsvRemoteFiles, "OnDoubleClick")
        ' The file lands in the selected local folder itself, not in a docs folder below it.
        Assert.Equal("changed", File.ReadAllText(Path.Combine(local, "inner.txt")))
    End Sub

    <Fact>
    Public Sub LocalTransferSendsFilesAndFolderTrees()
        File.WriteAllText(Path.Combine(local, "up.txt"), "up")
        Directory.CreateDirectory(Path.Combine(local, "tree", "sub"))
        File.WriteAllText(Path.Combine(local, "tree", "sub", "leaf.txt"), "leaf")
        File.WriteAllText(Path.Combine(local, "one.txt"), "one")
        Connect()
        SelectLocalFolder(local)

        Choose(client.lsvLocalFiles, "up.txt", "tree")
        ' One click sends a file and a whole folder tree, and the remote list is refreshed
        ' afterwards.
        LocalButton(client.btnLocalTransfer)
        Assert.Equal("up", File.ReadAllText(Path.Combine(server.Root, "up.txt")))
        Assert.Equal("leaf", File.ReadAllText(Path.Combine(server.Root, "tree", "sub", "leaf.txt")))
        Assert.Equal({"a.txt", "docs", "link", "tree", "up.txt"}, Names(client.lsvRemoteFiles))

        ' The menu, and a double-click on a file, send into the remote current folder.
        client.trvRemoteDir.SelectedNode = RemoteNode("docs")
        Choose(client.lsvLocalFiles, "one.txt")
        Dialogs.Raise(client.lsvLocalFiles, "OnDoubleClick")
        Assert.Equal("one", File.ReadAllText(Path.Combine(server.Root, "docs", "one.txt")))
        Choose(client.lsvLocalFiles, "up.txt")
        client.mnuLocalTransfer.PerformClick()
        Assert.Equal("up", File.ReadAllText(Path.Combine(server.Root, "docs", "up.txt")))
    End Sub

    <Fact>
    Public Sub RemoteCreateRenameAndDeleteAfterAsking()
        Connect()

        ' The name dialog is answered with "made", and the new folder appears in the remote list.
        Using answers As New Dialogs(Name("made"))
            RemoteButton(client.btnRemoteCreateFolder)
        End Using
        Assert.True(Directory.Exists(Path.Combine(server.Root, "made")))
        Assert.Contains("made", Names(client.lsvRemoteFiles))

        Choose(client.lsvRemoteFiles, "a.txt")
        Using answers As New Dialogs(Name("b.txt"))
            ' The rename keeps the content and replaces the old name in the list.
            client.mnuRemoteRename.PerformClick()
        End Using
        Assert.Equal("hello", File.ReadAllText(Path.Combine(server.Root, "b.txt")))
        Assert.Equal({"b.txt", "docs", "link", "made"}, Names(client.lsvRemoteFiles))

        Choose(client.lsvRemoteFiles, "b.txt")
        ' Answering No to the single-file confirmation leaves the file on the server.
        Using answers As New Dialogs(Dialogs.Press("No"))
            RemoteButton(client.btnRemoteDelete)
            Assert.Equal({"Confirm File Delete: Are you sure you want to delete the file 'b.txt'?"}, answers.Seen)
        End Using
        Assert.True(File.Exists(Path.Combine(server.Root, "b.txt")))

        ' A link is no folder: the folder attempt fails with its error box, the file attempt
        ' removes the link, and the folder it points to keeps its files.
        Choose(client.lsvRemoteFiles, "link")
        Using answers As New Dialogs(Dialogs.Press("Yes"))
            RemoteButton(client.btnRemoteDelete)
            ' The windows seen are the confirmation and then the error box from the attempt to
            ' delete a folder.
            Assert.Equal(2, answers.Seen.Count)
            Assert.StartsWith("Error: An error occured while deleting a folder.", answers.Seen(1))
        End Using
        ' Directory.Exists follows links, so False here means the link itself is gone.
        Assert.False(Directory.Exists(Path.Combine(server.Root, "link")))
        Assert.Equal({"deep", "inner.txt"}, Directory.GetFileSystemEntries(Path.Combine(server.Root, "docs")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))

        Choose(client.lsvRemoteFiles, "b.txt", "docs")
        Using answers As New Dialogs(Dialogs.Press("Yes"))
            RemoteButton(client.btnRemoteDelete)
            ' Two selected items give one confirmation that states their count.
            Assert.StartsWith("Confirm Multiple File Delete: Are you sure you want to delete these 2 items?", answers.Seen.Single())
        End Using
        Assert.False(File.Exists(Path.Combine(server.Root, "b.txt")))
        Assert.False(Directory.Exists(Path.Combine(server.Root, "docs")))
        Assert.Equal({"made"}, Names(client.lsvRemoteFiles))
    End Sub

    <Fact>
    Public Sub LocalSideShowsDrivesAndCreatesRenamesAndDeletes()
        File.WriteAllText(Path.Combine(local, "old.txt"), "old")
        Directory.CreateDirectory(Path.Combine(local, "full", "inside"))
        ' The local tree shows drives as roots, "/" among them here.
        Assert.Contains("/", client.trvLocalDir.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        SelectLocalFolder(local)
        Assert.Equal({"full", "old.txt"}, Names(client.lsvLocalFiles))
        ' The three-byte file shows as "3 bytes".
        Assert.Equal("3 bytes", client.lsvLocalFiles.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "old.txt").SubItems(1).Text)

        Using answers As New Dialogs(Name("new"))
            LocalButton(client.btnLocalCreateFolder)
        End Using
        Assert.True(Directory.Exists(Path.Combine(local, "new")))

        Choose(client.lsvLocalFiles, "old.txt")
        Using answers As New Dialogs(Name("renamed.txt"))
            client.mnuLocalRename.PerformClick()
        End Using
        Assert.Equal("old", File.ReadAllText(Path.Combine(local, "renamed.txt")))

        Choose(client.lsvLocalFiles, "full")
        ' The folder still holds "inside", so the deletion removes a folder that is not empty.
        Using answers As New Dialogs(Dialogs.Press("Yes"))
            LocalButton(client.btnLocalDelete)
            Assert.StartsWith("Confirm Folder Delete: Are you sure you want to delete the folder 'full'?", answers.Seen.Single())
        End Using
        Assert.False(Directory.Exists(Path.Combine(local, "full")))
        Assert.Equal({"new", "renamed.txt"}, Names(client.lsvLocalFiles))
    End Sub

    <Fact>
    Public Sub ChangeUserLogsInAgainWithHostAndPortLocked()
        ' Other is the folder that the anonymous login lists.
        File.WriteAllText(Path.Combine(server.Other, "other.txt"), "")
        Connect()

        Dim locked As Boolean
        Using answers As New Dialogs(Sub(f)
                                         Dim dialog As frmFTPConnect = DirectCast(f, frmFTPConnect)
                                         ' During a change of user the dialog locks host and port,
                                         ' so only the login can change.
                                         locked = Not dialog.txtHostAddress.Enabled AndAlso Not dialog.txtPort.Enabled
                                         dialog.chkAnonymous.Checked = True
                                         dialog.cmdOk.PerformClick()
                                     End Sub)
            client.tlbMain_ButtonClick(client.tlbMain, New ToolBarButtonClickEventArgs(client.btnChangeUser))
            ' A single window means the new login raised no error box.
            Assert.Single(answers.Seen)
        End Using

        Assert.True(locked)
        Assert.Contains("> USER Anonymous", Log)
        ' The list now shows the anonymous user's folder.
        Assert.Equal({"other.txt"}, Names(client.lsvRemoteFiles))
    End Sub

    <Fact>
    Public Sub DisconnectByButtonMenuAndClosing()
        Connect()
        client.tlbMain_ButtonClick(client.tlbMain, New ToolBarButtonClickEventArgs(client.btnDisconnect))
        Assert.Contains("> QUIT", Log)
        Assert.True(client.btnConnect.Enabled And client.mnuActionConnect.Enabled)
        ' After a disconnect, the disconnect controls and abort are all off.
        Assert.False(client.btnDisconnect.Enabled Or client.mnuActionDisconnect.Enabled Or client.btnAbort.Enabled)
        Assert.Equal(0, client.trvRemoteDir.Nodes.Count + client.lsvRemoteFiles.Items.Count)
        Assert.Equal("Not connected", client.pnlConnectionStatus.Text)

        Connect()
        client.mnuActionDisconnect.PerformClick()
        Assert.True(client.btnConnect.Enabled)

        Connect()
        ' Split gives one more piece than there are "> QUIT" entries, so comparing the counts
        ' shows exactly one new QUIT.
        Dim quits As Integer = Log.Split({"> QUIT"}, StringSplitOptions.None).Length
        client.Close()
        ' Closing a connected window sends QUIT as well.
        Assert.Equal(quits + 1, Log.Split({"> QUIT"}, StringSplitOptions.None).Length)
    End Sub

    <Fact>
    Public Sub OptionsPassiveRepresentationTypeAndPreAllocation()
        File.WriteAllText(Path.Combine(server.Root, "lines.txt"), "a" & vbCrLf & "b")
        File.WriteAllText(Path.Combine(local, "up.txt"), "c" & vbCrLf & "d")
        Connect()
        SelectLocalFolder(local)
        ' Passive transfers and binary type are the defaults.
        Assert.True(client.mnuOptionPassiveTransfer.Checked And client.mnuOptionRepresentationTypeBinary.Checked)

        ' Active transfers (PORT), in binary: the bytes are kept.
        client.mnuOptionPassiveTransfer.PerformClick()
        Choose(client.lsvRemoteFiles, "lines.txt")
        RemoteButton(client.btnRemoteTransfer)
        ' PORT gives the address as comma-separated numbers, here the loopback one.
        Assert.Contains("> PORT 127,0,0,1,", Log)
        Assert.Equal("a" & vbCrLf & "b", File.ReadAllText(Path.Combine(local, "lines.txt")))

        ' Passive again, in ASCII: line ends become the machine's both ways.
        client.mnuOptionPassiveTransfer.PerformClick()
        client.mnuOptionRepresentationTypeAscii.PerformClick()
        Assert.False(client.mnuOptionRepresentationTypeBinary.Checked)
        Choose(client.lsvRemoteFiles, "lines.txt")
        RemoteButton(client.btnRemoteTransfer)
        Assert.Contains("> TYPE A", Log)
        ' The server's CRLF arrives as LF here.
        Assert.Equal("a" & vbLf & "b", File.ReadAllText(Path.Combine(local, "lines.txt")))
        client.mnuOptionPreAllocateStorage.PerformClick()
        Choose(client.lsvLocalFiles, "up.txt")
        LocalButton(client.btnLocalTransfer)
        ' The local file "c" CRLF "d" is 4 bytes, so ALLO asks for 4, and the server stores "c" LF
        ' "d".
        Assert.Contains("> ALLO 4", Log)
        Assert.Equal("c" & vbLf & "d", File.ReadAllText(Path.Combine(server.Root, "up.txt")))
    End Sub

    <Fact>
    Public Sub AbortStopsALongTransfer()
        ' SetLength makes a 200,000,000-byte file without writing its bytes, long enough to abort
        ' midway.
        Using big As New FileStream(Path.Combine(server.Root, "huge.bin"), FileMode.Create)
            big.SetLength(200000000)
        End Using
        Connect()
        SelectLocalFolder(local)
        Choose(client.lsvRemoteFiles, "huge.bin")
        ' The timer clicks Abort once the bar first moves above 0, and it stops itself first so it
        ' aborts only once.
        Using answers As New Dialogs(), abort As New Timer With {.Interval = 1}
            AddHandler abort.Tick, Sub()
                                       If client.pgbTransfer.Value > 0 Then
                                           abort.Stop()
                                           client.tlbMain_ButtonClick(client.tlbMain, New ToolBarButtonClickEventArgs(client.btnAbort))
                                       End If
                                   End Sub
            abort.Start()
            RemoteButton(client.btnRemoteTransfer)
            ' The only window is the receive error, whose text ends with the abort reason.
            Assert.Equal("Error: An error occured while receiving the file 'huge.bin'." & vbLf & vbLf & "The transfer was aborted.", answers.Seen.Single())
        End Using

        ' Some bytes arrived, but not the whole file.
        Assert.InRange(New FileInfo(Path.Combine(local, "huge.bin")).Length, 1, 199999999)
        Assert.Contains("> ABOR", Log)
        ' The connection goes on.
        client.trvRemoteDir.SelectedNode = RemoteNode("docs")
        Assert.Equal({"deep", "inner.txt"}, Names(client.lsvRemoteFiles))
    End Sub

    <Fact>
    Public Sub AFailingItemOfAFolderAsksAbortRetryIgnore()
        Connect()
        SelectLocalFolder(local)
        ' A local folder where the file should go makes that file fail.
        Directory.CreateDirectory(Path.Combine(local, "docs", "inner.txt"))
        Choose(client.lsvRemoteFiles, "docs")

        ' Ignore lets the transfer go on with the folder's other items.
        Using answers As New Dialogs(Dialogs.Press("Ignore"))
            RemoteButton(client.btnRemoteTransfer)
            Assert.StartsWith("File transfer error: An error occured while receiving the file 'inner.txt'.", answers.Seen.Single())
        End Using
        ' The deep file still arrives after the ignored failure.
        Assert.Equal("low", File.ReadAllText(Path.Combine(local, "docs", "deep", "low.txt")))
    End Sub

    <Fact>
    Public Sub FileExitClosesTheWindows()
        Connect()
        ' File Exit closes both the client and the main window.
        client.mnuFileExit.PerformClick()
        ' Application.Exit leaves a quit message, which would end the next test's first dialog.
        Application.DoEvents()
        Assert.True(client.IsDisposed)
        ' The client sent QUIT on its way out.
        Assert.Contains("> QUIT", Log)
    End Sub

    <Fact>
    Public Sub FormatSizeAndSpeedAtTheirEdges()
        ' The invariant culture fixes the digit separators in the expected strings.
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        ' Sizes below 1024 show in bytes, with "byte" for 1; 1024 and up show in KB, and both 1536
        ' and 2560 give 2 KB.
        Assert.Equal({"0 bytes", "1 byte", "1,023 bytes", "1 KB", "2 KB", "2 KB"},
                     {0, 1, 1023, 1024, 1536, 2560}.Select(Function(n) client.FormatSize(n)))
        ' Speeds change unit only above a boundary: 1024 stays in bytes and 1025 shows in KB;
        ' 1048576 stays in KB and 1048577 shows in MB.
        Assert.Equal({"1,024.00 bytes/Sec", "1.00 KB/Sec", "1,024.00 KB/Sec", "1.00 MB/Sec"},
                     {1024, 1025, 1048576, 1048577}.Select(Function(n) client.FormatSpeed(n)))
    End Sub

    <Fact>
    Public Sub FullPathOfDropsTheDoubledRootSeparator()
        ' A "\" root merges with the separator and is not doubled; a "/" root is followed by the
        ' backslash separator as it stands.
        Dim tree As New TreeView
        Dim backslashRoot As TreeNode = tree.Nodes.Add("\")
        Dim slashRoot As TreeNode = tree.Nodes.Add("/")
        Assert.Equal("\games\saves", client.FullPathOf(backslashRoot.Nodes.Add("games").Nodes.Add("saves")))
        Assert.Equal("/\games", client.FullPathOf(slashRoot.Nodes.Add("games")))
    End Sub

    <Fact>
    Public Sub AFolderGoneFromTheServerGivesTheErrorBox()
        Connect()
        ' docs is removed after the listing, so its tree node still exists.
        Directory.Delete(Path.Combine(server.Root, "docs"), True)
        Using answers As New Dialogs()
            client.trvRemoteDir.SelectedNode = RemoteNode("docs")
            ' Selecting the node tries to change to the missing folder, and the error box reports
            ' it.
            Assert.StartsWith("Error: An error occured while changing the current folder.", answers.Seen.Single())
        End Using
        ' The failed change leaves the remote list empty.
        Assert.Equal(0, client.lsvRemoteFiles.Items.Count)
    End Sub

    ''' <summary>
    ''' The windows close before the server stops, and the local folder goes last.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        client.Close()
        main.Close()
        server.Dispose()
        Directory.Delete(local, True)
    End Sub
End Class
