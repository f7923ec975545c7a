Imports Xceed.Ftp
Imports Xceed.FileSystem
Imports System.IO

''' <summary>
''' Main window with local and remote trees and item lists, a log of the server dialogue, and a
''' status bar showing state, current file, speed and progress.
''' </summary>
Public Class frmFTPClient
    Inherits System.Windows.Forms.Form

    'The following delegate is used when the component need to perform cross-thread calls
    Delegate Sub AddConnectionLogInformationCallback(ByVal reply As FtpReply)

    ''' <summary>
    ''' Defaults handed to the connect dialog; Login and ChangeUser read the same fields.
    ''' </summary>
    Private m_hostAddress As String = "192.168.0.2"
    Private m_hostPort As Integer = 21
    Private m_anonymousConnection As Boolean = False
    Private m_userName As String = "Xbox"
    Private m_password As String = "Xbox"
    ''' <summary>
    ''' The license key is set before the FtpClient is created, because the component requires it
    ''' before use.
    ''' </summary>
    Public Sub New()
        ' Set this application as a licensed application, needed to use FTP Client for .NET
        Licenser.LicenseKey = "SAMPLE-APPLICATION-KEY"

        InitializeComponent()

        ' Creates the FTP client
        m_ftpClient = New FtpClient
    End Sub ' New
#Region "MainForm Event Handlers"

    ' Disconnect the client from the host when the application is closed, if necessary
    Public Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Errors from Disconnect are shown in a message box; closing is not cancelled.
        Disconnect()

    End Sub ' MainForm_Closing

    Public Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' Load local drive in Treeview
        LoadLocalDrives()

        ' Enable/disable the connect/disconnect buttons/menus
        ManageConnectionButtonsMenus()

        ' Display the current connection status
        ShowCurrentConnectionStatus()

        ' Complete the initialization of form

        ' Set timeout to 15 seconds
        m_ftpClient.Timeout = 15

    End Sub

    Public Sub MenuOptionRepresentationTypes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOptionRepresentationTypeAscii.Click, mnuOptionRepresentationTypeBinary.Click

        Dim clickedMenuItem As MenuItem = CType(sender, MenuItem)
        Dim item As MenuItem

        ' Look for the checked menu item
        For Each item In mnuOptionRepresentationType.MenuItems
            ' Radio behaviour: only the item whose text equals the clicked item's text stays
            ' checked.
            item.Checked = (item.Text = clickedMenuItem.Text)
        Next item

        ' Set the ftp client's representation type
        If clickedMenuItem Is mnuOptionRepresentationTypeAscii Then
            m_ftpClient.RepresentationType = RepresentationType.Ascii
        ElseIf clickedMenuItem Is mnuOptionRepresentationTypeBinary Then
            m_ftpClient.RepresentationType = RepresentationType.Binary
        End If

    End Sub ' MenuOptionRepresentationTypes_Click

    Public Sub mnuActionAbort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuActionAbort.Click

        AbortAction()

    End Sub

    Public Sub mnuActionChangeCurrentUser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuActionChangeCurrentUser.Click

        ChangeUserAction()

    End Sub

    Public Sub mnuActionConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuActionConnect.Click

        ConnectAction()

    End Sub

    Public Sub mnuActionDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuActionDisconnect.Click

        DisconnectAction()

    End Sub

    Public Sub mnuFileExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFileExit.Click

        ' Disconnecting first: under Mono, a DoEvents in the log handler while the Closing
        ' handler disconnects swallows the exit, and the process stays with no window.
        Disconnect()
        Application.Exit()

    End Sub

    Public Sub mnuLocalCreateFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLocalCreateFolder.Click

        LocalCreateFolderAction()

    End Sub

    Public Sub mnuLocalDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLocalDelete.Click

        LocalDeleteAction()

    End Sub

    Public Sub mnuLocalRename_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLocalRename.Click

        LocalRenameAction()

    End Sub

    Public Sub mnuLocalTransfer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLocalTransfer.Click

        LocalTransferAction()

    End Sub

    Public Sub mnuOptionPassiveTransfer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOptionPassiveTransfer.Click

        mnuOptionPassiveTransfer.Checked = Not (mnuOptionPassiveTransfer.Checked)
        ' The check state is toggled first and then copied to the client, so the two agree after
        ' every click.
        m_ftpClient.PassiveTransfer = mnuOptionPassiveTransfer.Checked

    End Sub

    Public Sub mnuOptionPreAllocateStorage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOptionPreAllocateStorage.Click

        mnuOptionPreAllocateStorage.Checked = Not (mnuOptionPreAllocateStorage.Checked)
        ' The check state is toggled first and then copied to the client, so the two agree after
        ' every click.
        m_ftpClient.PreAllocateStorage = mnuOptionPreAllocateStorage.Checked

    End Sub

    Public Sub mnuRemoteCreateFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRemoteCreateFolder.Click

        RemoteCreateFolderAction()

    End Sub

    Public Sub mnuRemoteDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRemoteDelete.Click

        RemoteDeleteAction()

    End Sub

    Public Sub mnuRemoteRename_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRemoteRename.Click

        RemoteRenameAction()

    End Sub

    Public Sub mnuRemoteTransfer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRemoteTransfer.Click

        RemoteTransferAction()

    End Sub

    Public Sub tlbMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbMain.ButtonClick

        If e.Button Is btnConnect Then
            ConnectAction()
        ElseIf e.Button Is btnDisconnect Then
            DisconnectAction()
        ElseIf e.Button Is btnChangeUser Then
            ChangeUserAction()
        ElseIf e.Button Is btnAbort Then
            AbortAction()

        End If

    End Sub

    Private Sub lsvRemoteFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvRemoteFiles.DoubleClick

        If lsvRemoteFiles.SelectedItems.Count > 0 Then
            ' Every list item's Tag is an FtpItemInfo, set in AddRemoteItemListview.
            Dim itemInfo As FtpItemInfo = DirectCast(lsvRemoteFiles.SelectedItems(0).Tag, FtpItemInfo)
            ' Only plain files download on double-click; folders, links and unknown items navigate
            ' in the tree.
            Select Case itemInfo.Type
                Case FtpItemType.File
                    RemoteTransferAction()
                Case FtpItemType.Folder
                    ' Select the corresponding node in the treeview
                    SelectRemoteFolderNode(itemInfo)
                Case FtpItemType.Link
                    ' Select the corresponding node in the treeview
                    SelectRemoteFolderNode(itemInfo)
                Case FtpItemType.Unknown
                    ' Select the corresponding node in the treeview
                    SelectRemoteFolderNode(itemInfo)
            End Select
        End If

    End Sub

    Public Sub tlbRemoteFolderContent_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbRemoteFolderContent.ButtonClick

        If e.Button Is btnRemoteDelete Then
            RemoteDeleteAction()
        ElseIf e.Button Is btnRemoteCreateFolder Then
            RemoteCreateFolderAction()
        ElseIf e.Button Is btnRemoteRename Then
            RemoteRenameAction()
        ElseIf e.Button Is btnRemoteTransfer Then
            RemoteTransferAction()

        End If

    End Sub


    Public Sub trvRemoteDir_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvRemoteDir.AfterSelect

        ' Each selection re-lists the folder from the server.
        LoadRemoteFolderContent(e.Node)

    End Sub

    Public Sub trvRemoteDir_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvRemoteDir.BeforeCollapse

        ' Collapsing also selects, and therefore reloads, the node.
        trvRemoteDir.SelectedNode = e.Node

    End Sub

    Public Sub trvRemoteDir_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvRemoteDir.BeforeExpand

        ' Selecting the node raises AfterSelect, which reloads it from the server and replaces the
        ' placeholder child, so every expand re-lists the folder.
        trvRemoteDir.SelectedNode = e.Node

    End Sub

    Public Sub lsvLocalFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvLocalFiles.DoubleClick

        If lsvLocalFiles.SelectedItems.Count > 0 Then
            Dim localItem As FileSystemItem = _
             DirectCast(lsvLocalFiles.SelectedItems(0).Tag, FileSystemItem)
            If TypeOf localItem Is AbstractFolder Then
                SelectLocalFolderNode(localItem)
            ElseIf TypeOf localItem Is AbstractFile Then
                LocalTransferAction()
            End If
        End If

    End Sub

    Public Sub tlbLocalFolderContent_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbLocalFolderContent.ButtonClick

        If e.Button Is btnLocalDelete Then
            LocalDeleteAction()
        ElseIf e.Button Is btnLocalCreateFolder Then
            LocalCreateFolderAction()
        ElseIf e.Button Is btnLocalRename Then
            LocalRenameAction()
        ElseIf e.Button Is btnLocalTransfer Then
            LocalTransferAction()

        End If

    End Sub

    Public Sub trvLocalDir_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvLocalDir.AfterSelect

        LoadLocalFolderContent(e.Node)

    End Sub

    Public Sub trvLocalDir_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvLocalDir.BeforeCollapse

        trvLocalDir.SelectedNode = e.Node

    End Sub

    Public Sub trvLocalDir_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trvLocalDir.BeforeExpand

        trvLocalDir.SelectedNode = e.Node

    End Sub
#End Region

#Region "Actions"

    ' Actions
    Public Sub AbortAction()

        ' Send the Abort command
        m_ftpClient.Abort()

    End Sub

#End Region

    ' Display the specified reply in the textbox
    Public Sub AddConnectionLogInformation(ByVal reply As FtpReply)

        ' Each reply line is logged with a "< " prefix and each command with "> ", so the
        ' direction is visible.
        For Each line As String In reply.Lines
            AddConnectionLogInformation("< " & line)
        Next line

    End Sub ' AddConnectionLogInformation

    ' Display the specified information in the textbox
    Public Sub AddConnectionLogInformation(ByVal info As String)

        ' Add information
        txtConnectionLogInformation.AppendText(info.Trim & Environment.NewLine)

        ' Always display the most recent line
        ' Select the end of the textbox
        txtConnectionLogInformation.SelectionStart = txtConnectionLogInformation.Text.Length
        ' Moving the caret to the end before ScrollToCaret keeps the newest line in view.
        txtConnectionLogInformation.ScrollToCaret()

    End Sub ' AddConnectionLogInformation

    ' Add an empty child node so that the node can be expanded
    Public Sub AddVirtualNode(ByVal parentNode As TreeNode)

        ' An empty child makes the TreeView draw an expand glyph for a folder not yet listed. The
        ' Load*FolderContent methods clear it before adding the real children.
        parentNode.Nodes.Add(New TreeNode(""))

    End Sub ' AddVirtualNode

    ' Clear the connection log information textbox
    Public Sub ClearConnectionLogInformation()

        txtConnectionLogInformation.Clear()

    End Sub ' ClearConnectionLogInformation

    ' Log in with the current user name and password
    Public Sub ChangeUser()

        Try
            m_ftpClient.ChangeUser(m_userName, m_password)
            ' After a successful change the remote views are rebuilt from the server's current
            ' folder, which now belongs to the new login.
            ClearRemoteFolderContent()
            AddRemoteRootTreeviewNode()
        Catch ex As Exception
            ' A failed user change may leave the session logged out. IsLoggedIn probes with a
            ' server command, and only then are the now-stale remote views cleared.
            If Not IsLoggedIn() Then
                ClearRemoteFolderContent()
            End If
            MessageBox.Show(Me, "An error occured while trying to change the user." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub ' ChangeUser

    Public Sub ChangeUserAction()

        Me.Cursor = Cursors.WaitCursor

        Dim formConnect As New frmFTPConnect
        Dim result As DialogResult = formConnect.ShowDialog(Me, m_hostAddress, m_hostPort, m_anonymousConnection, m_userName, m_password, True)
        formConnect = Nothing

        If result = DialogResult.OK Then
            ChangeUser()
        End If

        Me.Cursor = Cursors.Default

    End Sub ' ChangeUserAction

    ' Connect to the host
    Public Function Connect() As Boolean

        Try
            ' The log is cleared before each connection, so it holds a single session.
            ClearConnectionLogInformation()
            m_ftpClient.Connect(m_hostAddress, m_hostPort)
            ' Buttons follow Connected right after the connection, before login. A failed login
            ' resets them again through Disconnect.
            ManageConnectionButtonsMenus()
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while trying to connect to host." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' Connect

    Public Sub ConnectAction()

        Me.Cursor = Cursors.WaitCursor

        Dim formConnect As New frmFTPConnect
        Dim result As DialogResult = formConnect.ShowDialog(Me, m_hostAddress, m_hostPort, m_anonymousConnection, m_userName, m_password)

        ' AndAlso: Connect runs only if the dialog was accepted, and Login runs only if Connect
        ' returned True. Connect shows its own error and returns False on failure.
        If result = DialogResult.OK AndAlso Connect() Then
            Login()
        End If

        Me.Cursor = Cursors.Default

    End Sub ' ConnectAction

    ' Disconnect from the host, if connected
    Public Sub Disconnect()

        Try
            ' Checking Connected first lets this run unconditionally, for example from the Closing
            ' handler.
            If m_ftpClient.Connected Then
                m_ftpClient.Disconnect()
                ManageConnectionButtonsMenus()
                ClearRemoteFolderContent()
            End If
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while trying to disconnect from host." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub ' Disconnect

    Public Sub DisconnectAction()

        Me.Cursor = Cursors.WaitCursor
        Disconnect()
        Me.Cursor = Cursors.Default

    End Sub ' DisconnectAction

    ' Format a size in bytes for display
    Public Function FormatSize(ByVal size As Long) As String

        Dim result As String = String.Empty

        ' Exactly one byte takes the singular, and 0 gives "0 bytes". "n0" uses the current
        ' culture's group separator.
        If size = 1 Then
            result = size.ToString("n0") & " byte"
        Else
            result = size.ToString("n0") & " bytes"
        End If

        If size >= 1024 Then
            ' Sizes of 1024 bytes or more are shown in whole KB. CLng rounds half to even, so 1536
            ' gives "2 KB" and 2560 also gives "2 KB".
            size = CLng(size / 1024)
            result = size.ToString("n0") & " KB"
        End If

        Return result

    End Function ' FormatSize

    ' Format a transfer speed for display
    Public Function FormatSpeed(ByVal bytesPerSecond As Long) As String

        Dim result As String
        Dim speed As Double = bytesPerSecond

        result = speed.ToString("n2") & " bytes/Sec"
        ' Units change only above 1024. So 1024 stays "1,024.00 bytes/Sec", 2048 becomes "2.00
        ' KB/Sec", and 3,145,728 becomes "3.00 MB/Sec".
        If speed > 1024 Then
            speed /= 1024
            result = speed.ToString("n2") & " KB/Sec"
            If speed > 1024 Then
                speed /= 1024
                result = speed.ToString("n2") & " MB/Sec"
            End If
        End If

        Return result

    End Function ' FormatSpeed

    ' Return the full path of a remote node
    Public Function FullPathOf(ByVal node As TreeNode) As String

        Dim fullPath As String = node.FullPath

        If fullPath.StartsWith("\\") Then
            ' TreeNode.FullPath joins node texts with a backslash, so a root named "\" gives a
            ' doubled prefix. For root "\" and child "games", FullPath is "\\games" and this
            ' returns "\games".
            Return fullPath.Substring(1, fullPath.Length - 1)
        End If

        Return fullPath

    End Function ' FullPathOf

    ' Return a text describing the current state of the client
    Public Function GetConnectionStatusText() As String

        Select Case m_ftpClient.State
            Case FtpClientState.ChangingCurrentFolder
                Return "Changing current folder"
            Case FtpClientState.ChangingToParentFolder
                Return "Changing to parent folder"
            Case FtpClientState.ChangingUser
                Return "Changing user"
            Case FtpClientState.Connected
                Return "Connected (" & m_ftpClient.ServerAddress.ToString() & ")"
            Case FtpClientState.Connecting
                Return "Connecting"
            Case FtpClientState.CreatingFolder
                Return "Creating folder"
            Case FtpClientState.DeletingFile
                Return "Deleting file"
            Case FtpClientState.DeletingFolder
                Return "Changing folder"
            Case FtpClientState.Disconnecting
                Return "Disconnecting"
            Case FtpClientState.GettingCurrentFolder
                Return "Getting current folder"
            Case FtpClientState.GettingFolderContents
                Return "Getting folder contents"
            Case FtpClientState.NotConnected
                Return "Not connected"
            Case FtpClientState.ReceivingFile
                Return "Receiving file"
            Case FtpClientState.ReceivingMultipleFiles
                Return "Receiving multiple files"
            Case FtpClientState.RenamingFile
                Return "Renaming a file or folder"
            Case FtpClientState.SendingCustomCommand
                Return "Sending custom command"
            Case FtpClientState.SendingFile
                Return "Sending file"
            Case FtpClientState.SendingMultipleFiles
                Return "Sending multiple files"
            Case Else
                Return ""
        End Select

    End Function ' GetConnectionStatusText

    ' Is the client logged in
    Public Function IsLoggedIn() As Boolean

        Try
            ' Any exception from this probe, including a network error, counts as not logged in.
            m_ftpClient.GetCurrentFolder()
            Return True
        Catch
            Return False
        End Try

    End Function ' IsLoggedIn

    ' Log in to the host
    Public Sub Login()

        Try
            m_ftpClient.Login(m_userName, m_password)
            ' The remote root node is built only after a successful login.
            AddRemoteRootTreeviewNode()
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured whily trying to login." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Disconnecting after a failed login leaves no connected but unauthenticated session,
            ' and Disconnect also resets the buttons.
            Disconnect()
        End Try

    End Sub ' Login

    ' Enable/disable the connection buttons and menus
    Public Sub ManageConnectionButtonsMenus()

        ' Every button and menu here depends on Connected alone, not on whether a login succeeded.
        btnConnect.Enabled = Not m_ftpClient.Connected
        btnDisconnect.Enabled = m_ftpClient.Connected
        btnChangeUser.Enabled = m_ftpClient.Connected
        btnAbort.Enabled = m_ftpClient.Connected

        mnuActionConnect.Enabled = Not m_ftpClient.Connected
        mnuActionDisconnect.Enabled = m_ftpClient.Connected
        mnuActionChangeCurrentUser.Enabled = m_ftpClient.Connected
        mnuActionAbort.Enabled = m_ftpClient.Connected

    End Sub ' ManageConnectionButtonsMenus

    ' Display the connection status in the status bar
    Public Sub ShowCurrentConnectionStatus()

        Try
            ' Any exception while reading the client state is swallowed, and the panel keeps its
            ' previous text.
            pnlConnectionStatus.Text = GetConnectionStatusText()
        Catch
            ' Ignore all errors
        End Try

    End Sub ' ShowCurrentConnectionStatus

    ' Everything associated with the FTP Client object
#Region "FTP Client and event handlers"

    Private WithEvents m_ftpClient As FtpClient

    ' Display every command sent to the server, allowing the log to be seen
    Public Sub m_ftpClient_CommandSent(ByVal sender As Object, ByVal e As Xceed.Ftp.CommandSentEventArgs) Handles m_ftpClient.CommandSent

        ' Transfers run synchronously on the UI thread. DoEvents lets queued messages, such as a
        ' click on Abort, be handled meanwhile, so other handlers on this form can also run
        ' re-entrantly at this point.
        Application.DoEvents()

        ' Never show the password in the log
        If e.Command IsNot Nothing AndAlso e.Command.StartsWith("PASS ", StringComparison.OrdinalIgnoreCase) Then
            AddConnectionLogInformation("> PASS ****")
        Else
            AddConnectionLogInformation("> " & e.Command)
        End If

    End Sub ' m_ftpClient_CommandSent
    ' Enable the connect buttons when the client is disconnected
    Public Sub m_ftpClient_Disconnected(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ftpClient.Disconnected

        ' Disconnected can arrive on another thread. Both updates are posted in order, so the
        ' buttons are reset before the remote views are cleared.
        If InvokeRequired Then
            BeginInvoke(New MethodInvoker(AddressOf ManageConnectionButtonsMenus))
            BeginInvoke(New MethodInvoker(AddressOf ClearRemoteFolderContent))
        Else
            ManageConnectionButtonsMenus()
            ClearRemoteFolderContent()
        End If

    End Sub

    Public Sub m_ftpClient_FileTransferStatus(ByVal sender As Object, ByVal e As Xceed.Ftp.FileTransferStatusEventArgs) Handles m_ftpClient.FileTransferStatus

        ' Display the current status in the status bar and the progress of the current transfer

        Application.DoEvents()

        ' The progress bar keeps its default 0 to 100 range, so BytesPercent must stay inside it;
        ' a value outside that range raises an exception here.
        pgbTransfer.Value = CInt(e.BytesPercent)
        ' Combined speed of the transfer; for example, 1,572,864 bytes per second is shown as
        ' "1.50 MB/Sec".
        pnlSpeed.Text = FormatSpeed(e.AllBytesPerSecond)

    End Sub ' m_ftpClient_FileTransferStatus

    Public Sub m_ftpClient_MultipleFileTransferError(ByVal sender As Object, ByVal e As Xceed.Ftp.MultipleFileTransferErrorEventArgs) Handles m_ftpClient.MultipleFileTransferError

        Dim errorText As String = "An error occured while "
        ' The wording is chosen from the client state. The two receiving states use the receive
        ' text with the remote name; every other state is reported as a send with the local name.
        If m_ftpClient.State = FtpClientState.ReceivingFile Or m_ftpClient.State = FtpClientState.ReceivingMultipleFiles Then
            If e.RemoteItemType = FtpItemType.Folder Then
                errorText &= "receiving the folder '" & e.RemoteItemName & "'."
            Else
                errorText &= ("receiving the file '" & e.RemoteItemName & "'.")
            End If
        Else
            errorText &= ("sending the file '" & e.LocalItemName & "'.")
        End If
        errorText &= (Environment.NewLine & Environment.NewLine & e.Exception.Message)

        ' Abort, Retry and Ignore map one to one onto the library's actions, telling the
        ' multi-file transfer whether to stop, retry or skip this item.
        Select Case MessageBox.Show(Me, errorText, "File transfer error", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Warning)
            Case DialogResult.Abort
                e.Action = MultipleFileTransferErrorAction.Abort
            Case DialogResult.Ignore
                e.Action = MultipleFileTransferErrorAction.Ignore
            Case DialogResult.Retry
                e.Action = MultipleFileTransferErrorAction.Retry
        End Select

    End Sub

    ' Use this event to filter the items returned by the server
    Public Sub m_ftpClient_ParsingListingLine(ByVal sender As Object, ByVal e As ParsingListingLineEventArgs) Handles m_ftpClient.ParsingListingLine

        ' Exclude items named "." and ".." from the file listing
        If e.Item.Name = "." Or e.Item.Name = ".." Then
            ' Without this, "." and ".." would appear as subfolders in both the list and the tree.
            e.Valid = False
        End If

    End Sub

    ' Received a file or a folder
    Public Sub m_ftpClient_ReceivingFile(ByVal sender As Object, ByVal e As Xceed.Ftp.TransferringFileEventArgs) Handles m_ftpClient.ReceivingFile

        ' Update the UI to let the user know he is receiving a file
        ' this event is reused for multiple files transfer

        pnlProgressInfo.Text = "Receiving : " & e.RemoteFilename
        ' The UI thread is busy inside the transfer call, so the status bar is repainted now
        ' instead of waiting for a paint message.
        stbMain.Refresh()

    End Sub ' m_ftpClient_ReceivingFile

    ' Complete reply received from the client, displaying it in the log textbox
    Public Sub m_ftpClient_ReplyReceived(ByVal sender As Object, ByVal e As ReplyReceivedEventArgs) Handles m_ftpClient.ReplyReceived

        ' The client may raise ReplyReceived off the UI thread. BeginInvoke posts the update
        ' without waiting, so the client thread is never blocked by the UI. The delegate's
        ' FtpReply parameter selects the FtpReply overload of AddConnectionLogInformation.
        If InvokeRequired Then
            ' Use an asynch display method to avoid hanging of client
            BeginInvoke(New AddConnectionLogInformationCallback(AddressOf AddConnectionLogInformation), New Object() {e.Reply})
        Else
            AddConnectionLogInformation(e.Reply)
        End If

    End Sub ' m_ftpClient_ReplyReceived

    Public Sub m_ftpClient_SendingFile(ByVal sender As Object, ByVal e As Xceed.Ftp.TransferringFileEventArgs) Handles m_ftpClient.SendingFile

        ' Update the UI to let the user know he is sending a file
        ' this event is reused for multiple files transfer

        pnlProgressInfo.Text = "Sending : " & e.LocalFilename
        ' Repaint now, since the transfer call keeps the UI thread busy.
        stbMain.Refresh()

    End Sub

    ' Display connection status in statusbar when the state changes
    Public Sub m_ftpClient_StateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ftpClient.StateChanged

        ' State changes are marshalled to the UI thread the same way.
        If InvokeRequired Then
            BeginInvoke(New MethodInvoker(AddressOf ShowCurrentConnectionStatus))
        Else
            ShowCurrentConnectionStatus()
        End If

    End Sub ' m_ftpClient_StateChanged


#End Region

    ' Remote data
#Region "Remote data"


    ' Add a FTP item in the remote file list
    Public Sub AddRemoteItemListview(ByVal icon As enumFtpItemIcon, ByVal itemInfo As FtpItemInfo)

        Dim newListViewItem As New ListViewItem

        newListViewItem.Text = itemInfo.Name
        ' Sizes are shown for files and unknown items only; folders and links get an empty cell.
        If itemInfo.Type = FtpItemType.File Or itemInfo.Type = FtpItemType.Unknown Then
            newListViewItem.SubItems.Add(FormatSize(itemInfo.Size))
        Else
            newListViewItem.SubItems.Add("")
        End If
        newListViewItem.SubItems.Add(itemInfo.DateTime.ToString)

        ' The enum value is used directly as an index into imgFtpItemType, so its order must match
        ' the image list.
        newListViewItem.ImageIndex = icon
        newListViewItem.Tag = itemInfo

        lsvRemoteFiles.Items.Add(newListViewItem)

    End Sub ' AddRemoteItemListview

    ' Add a FTP item to the remote folders tree
    Public Sub AddRemoteItemTreeview(ByVal parentNode As TreeNode, ByVal itemInfo As FtpItemInfo)

        Dim newTreeNode As New TreeNode

        newTreeNode.Text = itemInfo.Name
        newTreeNode.Tag = itemInfo
        ' Anything that is not a Folder, including Unknown, gets the link icons. trvRemoteDir is
        ' Sorted, so children appear in alphabetical order, not insertion order.
        newTreeNode.ImageIndex = CInt(IIf(itemInfo.Type = FtpItemType.Folder, enumFtpItemIcon.ClosedFolder, enumFtpItemIcon.ClosedLink))
        newTreeNode.SelectedImageIndex = CInt(IIf(itemInfo.Type = FtpItemType.Folder, enumFtpItemIcon.OpenedFolder, enumFtpItemIcon.OpenedLink))

        ' Add the new item to the parent node
        parentNode.Nodes.Add(newTreeNode)

        AddVirtualNode(newTreeNode)

    End Sub ' AddRemoteItemTreeview

    ' Add the remote root folder to the treeview
    Public Sub AddRemoteRootTreeviewNode()

        Dim rootFolder As TreeNode

        trvRemoteDir.Nodes.Clear()

        ' retrieve the current folder name
        ' that represents the root folder
        Try
            ' The root node's text is the server's current folder right after login, and every
            ' remote path is built from it by FullPathOf.
            Dim folderName As String = m_ftpClient.GetCurrentFolder
            rootFolder = New TreeNode(folderName)
        Catch
            ' Default to the directory separator as the name of the root folder
            rootFolder = New TreeNode(Path.DirectorySeparatorChar.ToString)
        End Try

        trvRemoteDir.Nodes.Add(rootFolder)

        ' The placeholder is added before the root is selected, because the selection raises
        ' AfterSelect and the load that follows clears the children.
        AddVirtualNode(rootFolder)

        ' Select the root folder node
        trvRemoteDir.SelectedNode = rootFolder

    End Sub ' AddRemoteRootTreeviewNode

    ' Change the current folder to the specified one
    Public Function ChangeRemoteFolderTo(ByVal folder As String) As Boolean

        ' Only change folder when necessary
        Try
            ' The paths are compared as exact strings. When they match, no change-folder command
            ' is sent, at the cost of one extra query of the current folder.
            If m_ftpClient.GetCurrentFolder <> folder Then
                m_ftpClient.ChangeCurrentFolder(folder)
            End If

            Return True
        Catch ex As Exception
            ' Failures are reported here and turned into False, so callers check the result rather
            ' than catch.
            MessageBox.Show(Me, "An error occured while changing the current folder." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' ChangeRemoteFolderTo

    ' Clear remote folder content and tree
    Public Sub ClearRemoteFolderContent()

        trvRemoteDir.Nodes.Clear()
        lsvRemoteFiles.Items.Clear()

    End Sub ' ClearRemoteFolderContent

    ' Create a folder in the current remote folder
    Public Function CreateRemoteFolder() As Boolean

        Try
            Dim dialog As New frmFTPItemName
            Dim folderName As String = String.Empty
            If dialog.ShowDialog(Me, "Enter the name of the new folder", folderName) = DialogResult.OK Then
                ' The folder is created in the server's current folder, which is the one last
                ' selected in the remote tree.
                m_ftpClient.CreateFolder(folderName)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while creating a folder." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' CreateRemoteFolder
    Public Sub CreateRemoteFolder(ByVal folder As String)

        Try
            ' Errors are swallowed so that sending a folder continues when the remote folder
            ' already exists.
            m_ftpClient.CreateFolder(folder)
        Catch

        End Try

    End Sub ' CreateRemoteFolder

    ' Delete the specified remote file
    Public Function DeleteRemoteFile(ByVal fileName As String) As Boolean

        Try
            m_ftpClient.DeleteFile(fileName)
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while deleting an item." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' DeleteRemoteFile


    ' Delete the specified remote folder
    Public Function DeleteRemoteFolder(ByVal folderName As String) As Boolean

        Try
            ' Call recursive, to be sure
            m_ftpClient.DeleteFolder(folderName, True)
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while deleting a folder." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try


    End Function ' DeleteRemoteFolder


    ' Delete the selected items from the server
    Public Function DeleteRemoteSelectedItems() As Boolean

        Dim message As String
        Dim caption As String
        Dim needsRefresh As Boolean = False

        ' With nothing selected, no dialog is shown and False means no refresh.
        If lsvRemoteFiles.SelectedItems.Count = 0 Then Return False

        message = String.Empty
        caption = String.Empty

        If lsvRemoteFiles.SelectedItems.Count > 1 Then
            message = "Are you sure you want to delete these " & lsvRemoteFiles.SelectedItems.Count.ToString & " items?" & Environment.NewLine & "(Deleting a folder will delete all of its contents)"
            caption = "Confirm Multiple File Delete"
        Else

            Dim itemInfo As FtpItemInfo = DirectCast(lsvRemoteFiles.SelectedItems(0).Tag, FtpItemInfo)
            ' Only one selected item
            If itemInfo.Type = FtpItemType.Folder Or itemInfo.Type = FtpItemType.Link Then
                message = "Are you sure you want to delete the folder '" & itemInfo.Name & "'?" & Environment.NewLine & "(Deleting a folder will delete all of its contents)"
                caption = "Confirm Folder Delete"
            Else
                message = "Are you sure you want to delete the file '" & itemInfo.Name & "'?"
                caption = "Confirm File Delete"
            End If
        End If

        ' Ask confirmation before deleting
        If MessageBox.Show(Me, message, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then


            Dim index As Integer
            Dim itemInfo As FtpItemInfo
            ' The selection is read live, but nothing is removed from the list until the refresh
            ' after this method, so the indexes stay valid.
            For index = 0 To lsvRemoteFiles.SelectedItems.Count - 1

                itemInfo = DirectCast(lsvRemoteFiles.SelectedItems(index).Tag, FtpItemInfo)
                Select Case itemInfo.Type

                    Case FtpItemType.File
                        ' Or, not OrElse, so DeleteRemoteFile runs for every selected file even
                        ' after an earlier success has already set needsRefresh. The same holds
                        ' for every "needsRefresh Or ..." accumulation in this form.
                        needsRefresh = needsRefresh Or DeleteRemoteFile(itemInfo.Name)
                    Case FtpItemType.Folder
                        needsRefresh = needsRefresh Or DeleteRemoteFolder(itemInfo.Name)
                    Case FtpItemType.Link
                        ' Because Or evaluates both operands, a link is first deleted as a folder
                        ' and then as a file. One of the two attempts normally fails and shows its
                        ' own error box. The view refreshes if either one succeeded.
                        needsRefresh = needsRefresh Or DeleteRemoteFolder(itemInfo.Name) Or DeleteRemoteFile(itemInfo.Name)
                    Case FtpItemType.Unknown
                        ' Unknown items get the same two-step attempt as links.
                        needsRefresh = needsRefresh Or DeleteRemoteFolder(itemInfo.Name) Or DeleteRemoteFile(itemInfo.Name)
                End Select
            Next
        End If

        Return needsRefresh

    End Function ' DeleteRemoteSelectedItems

    ' Return the remote folder contents
    Public Function GetRemoteCurrentFolderContents() As FtpItemInfoList

        Try
            ' On any error this returns Nothing, and the caller then leaves the list empty.
            Return m_ftpClient.GetFolderContents
        Catch
            ' Ignore errors
            Return Nothing
        End Try

    End Function ' GetRemoteCurrentFolderContents

    ' Is the referenced remote item a link to a folder
    Public Function IsRemoteLinkFolder(ByVal itemInfo As FtpItemInfo) As Boolean

        ' A link counts as a folder if the client can change into it. On success the previous
        ' current folder is restored.
        Try
            Dim currentFolder As String = m_ftpClient.GetCurrentFolder
            m_ftpClient.ChangeCurrentFolder(itemInfo.Name)
            m_ftpClient.ChangeCurrentFolder(currentFolder)
            Return True
        Catch
            Return False
        End Try

    End Function ' IsRemoteLinkFolder

    ' Refresh the remote view
    Public Sub LoadRemoteFolderContent(ByVal selectedNode As TreeNode)

        Dim folderContents As FtpItemInfoList
        Dim itemInfo As FtpItemInfo

        ' The children are cleared first, which also removes the placeholder. If the change of
        ' folder or the listing fails, the node is left with no children and no expand glyph.
        selectedNode.Nodes.Clear()
        lsvRemoteFiles.Items.Clear()

        ' From here on the server's current folder is this node's path. Create, delete, rename and
        ' receive pass bare item names, so they all act in the folder last loaded into this view.
        If ChangeRemoteFolderTo(FullPathOf(selectedNode)) = False Then
            Exit Sub
        End If

        folderContents = GetRemoteCurrentFolderContents()

        If folderContents Is Nothing Then
            Exit Sub
        End If


        For Each itemInfo In folderContents

            ' Update the listview and the tree view
            Select Case itemInfo.Type
                Case FtpItemType.File
                    AddRemoteItemListview(enumFtpItemIcon.File, itemInfo)
                Case FtpItemType.Folder
                    AddRemoteItemListview(enumFtpItemIcon.ClosedFolder, itemInfo)
                    AddRemoteItemTreeview(selectedNode, itemInfo)
                Case FtpItemType.Link
                    AddRemoteItemListview(enumFtpItemIcon.ClosedLink, itemInfo)
                    AddRemoteItemTreeview(selectedNode, itemInfo)
                Case FtpItemType.Unknown
                    AddRemoteItemListview(enumFtpItemIcon.ClosedLink, itemInfo)
                    AddRemoteItemTreeview(selectedNode, itemInfo)
            End Select

        Next

    End Sub ' LoadRemoteFolderContent


    ' Receive the specified item from the server
    Private Function ReceiveFile(ByVal itemInfo As FtpItemInfo) As Boolean

        Try
            ' The file is saved under the local tree's selected folder with its remote name.
            m_ftpClient.ReceiveFile(itemInfo.Name, 0, trvLocalDir.SelectedNode.FullPath & Path.DirectorySeparatorChar & itemInfo.Name)
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while receiving the file '" & itemInfo.Name & "'." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' ReceiveFile

    Private Function ReceiveMultipleFiles(ByVal itemInfo As FtpItemInfo) As Boolean

        Try
            ' The mask covers everything inside the remote folder; the local target is the local
            ' tree's selected folder.
            m_ftpClient.ReceiveMultipleFiles(itemInfo.Name & Path.DirectorySeparatorChar & "*", trvLocalDir.SelectedNode.FullPath, True, True)
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while receiving the file '" & itemInfo.Name & "'." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' ReceiveMultipleFiles

    Private Sub RemoteCreateFolderAction()

        Me.Cursor = Cursors.WaitCursor

        If CreateRemoteFolder() Then
            ' The list is reloaded only when a folder was actually created.
            LoadRemoteFolderContent(trvRemoteDir.SelectedNode)
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub RemoteDeleteAction()

        Me.Cursor = Cursors.WaitCursor

        If DeleteRemoteSelectedItems() Then
            LoadRemoteFolderContent(trvRemoteDir.SelectedNode)
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub RemoteRenameAction()

        Me.Cursor = Cursors.WaitCursor

        If RenameRemoteSelectedItems() Then
            LoadRemoteFolderContent(trvRemoteDir.SelectedNode)
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub RemoteTransferAction()

        Me.Cursor = Cursors.WaitCursor
        TransferRemoteSelectedItems()
        Me.Cursor = Cursors.Default

    End Sub


    ' Rename the specified remote file or folder
    Private Function RenameRemoteFile(ByVal oldName As String, ByVal newName As String) As Boolean

        Try
            m_ftpClient.RenameFile(oldName, newName)
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, "An error occured while trying to rename a folder." & Environment.NewLine & Environment.NewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' RenameRemoteFile

    ' Rename the selected items on the server
    Private Function RenameRemoteSelectedItems() As Boolean

        Dim message As String
        Dim needsRefresh As Boolean = False
        Dim index As Integer
        Dim itemInfo As FtpItemInfo
        Dim formNewName As frmFTPItemName
        Dim newName As String

        If lsvRemoteFiles.SelectedItems.Count = 0 Then Return False

        ' Each selected item gets its own dialog, prefilled with its current name; cancelling
        ' skips only that item.
        For index = 0 To lsvRemoteFiles.SelectedItems.Count - 1

            ' Only a processed item at a time
            itemInfo = DirectCast(lsvRemoteFiles.SelectedItems(index).Tag, FtpItemInfo)

            ' Create the form
            formNewName = New frmFTPItemName

            ' Set the old name
            newName = itemInfo.Name

            ' Generate the message according to the item type

            message = "Enter new name for the "
            Select Case itemInfo.Type
                Case FtpItemType.File
                    message &= "file"
                Case FtpItemType.Folder
                    message &= "folder"
                Case FtpItemType.Link
                    message &= "link"
                Case FtpItemType.Unknown
                    message &= "unknown item"
            End Select

            ' Show the form
            If formNewName.ShowDialog(Me, message, newName) = DialogResult.OK Then

                ' Item needs renaming
                needsRefresh = needsRefresh Or RenameRemoteFile(itemInfo.Name, newName)
            End If

            formNewName = Nothing

        Next

        Return needsRefresh

    End Function ' RenameRemoteSelectedItems

    ' Select a remote folder node in the treeview according to an FtpItemInfo
    Public Sub SelectRemoteFolderNode(ByVal itemInfo As FtpItemInfo)

        ' Make sure the currently selected node is expanded
        If Not trvRemoteDir.SelectedNode.IsExpanded Then
            ' Expanding raises BeforeExpand, which selects and reloads the node, so the child
            ' nodes searched below reflect the server's current listing.
            trvRemoteDir.SelectedNode.Expand()
        End If

        ' Search for a child node that maches an item name
        Dim index As Integer
        For index = 0 To trvRemoteDir.SelectedNode.Nodes.Count - 1
            ' Children are matched by name only. The first match is selected, and no match leaves
            ' the selection where it is. Tag.Name is late-bound and expects an FtpItemInfo in the
            ' child's Tag.
            If trvRemoteDir.SelectedNode.Nodes(index).Tag.Name = itemInfo.Name Then
                ' Select this node
                trvRemoteDir.SelectedNode = trvRemoteDir.SelectedNode.Nodes(index)
                Exit Sub
            End If
        Next index

    End Sub

    ' Receive the selected remote items from the FTP server
    Public Sub TransferRemoteSelectedItems()

        Dim index As Integer
        Dim needsRefresh As Boolean = False
        Dim itemInfo As FtpItemInfo

        For index = 0 To lsvRemoteFiles.SelectedItems.Count - 1

            itemInfo = DirectCast(lsvRemoteFiles.SelectedItems(index).Tag, FtpItemInfo)
            Select Case itemInfo.Type
                Case FtpItemType.File
                    needsRefresh = needsRefresh Or ReceiveFile(itemInfo)
                Case FtpItemType.Folder
                    needsRefresh = needsRefresh Or ReceiveMultipleFiles(itemInfo)
                Case FtpItemType.Link
                    ' Test if this is a folder
                    If IsRemoteLinkFolder(itemInfo) Then
                        needsRefresh = needsRefresh Or ReceiveMultipleFiles(itemInfo)
                    Else
                        needsRefresh = needsRefresh Or ReceiveFile(itemInfo)
                    End If
                Case FtpItemType.Unknown
                    ' Unknown items are downloaded as single files.
                    needsRefresh = needsRefresh Or ReceiveFile(itemInfo)
            End Select

        Next

        ' Update local view if necessary
        If needsRefresh Then
            ' The local view is reloaded only when at least one download returned True.
            LoadLocalFolderContent(trvLocalDir.SelectedNode)
        End If

        ' Reset progress bar, speed and text
        pgbTransfer.Value = 0
        ' Progress bar, file text and speed are reset once after the whole selection, whether or
        ' not any transfer succeeded.
        pnlProgressInfo.Text = ""
        pnlSpeed.Text = ""


    End Sub ' TransferRemoteSelectedItems

#End Region

    ' Local data
#Region "Local data"

    ' Add an item to the local files listview
    Private Sub AddLocalItemListview(ByVal itemIcon As enumFtpItemIcon, ByVal localItem As Xceed.FileSystem.FileSystemItem)

        Dim newListViewItem As New ListViewItem

        newListViewItem.Text = localItem.Name
        Dim localFile As AbstractFile
        If TypeOf localItem Is AbstractFile Then
            localFile = DirectCast(localItem, AbstractFile)
        End If

        ' Folders have no AbstractFile, so their size cell stays empty.
        If localFile IsNot Nothing Then
            newListViewItem.SubItems.Add(FormatSize(localFile.Size))
        Else
            newListViewItem.SubItems.Add("")
        End If
        newListViewItem.SubItems.Add(localItem.LastWriteDateTime.ToString)

        newListViewItem.ImageIndex = itemIcon
        newListViewItem.Tag = localItem

        lsvLocalFiles.Items.Add(newListViewItem)

    End Sub ' AddLocalItemListview

    ' Add a local item to the local folders treeview
    Private Sub AddLocalItemTreeview(ByVal parentNode As TreeNode, ByVal localItem As Xceed.FileSystem.FileSystemItem)

        Dim newTreeNode As New TreeNode

        newTreeNode.Text = localItem.Name
        newTreeNode.Tag = localItem
        newTreeNode.ImageIndex = enumFtpItemIcon.ClosedFolder
        newTreeNode.SelectedImageIndex = enumFtpItemIcon.OpenedFolder

        ' Add the new item to the parent node
        parentNode.Nodes.Add(newTreeNode)
        AddVirtualNode(newTreeNode)

    End Sub ' AddLocalItemTreeview

    ' Create a folder in the current local folder
    Private Function CreateLocalFolder() As Boolean

        Dim dialog As New frmFTPItemName
        Dim folderName As String = String.Empty
        If dialog.ShowDialog(Me, "Enter the name of the new folder", folderName) = DialogResult.OK Then
            Try

                ' The new folder goes under the local tree's selected folder.
                Dim currentFolder As New DiskFolder(trvLocalDir.SelectedNode.FullPath)
                currentFolder.CreateFolder(folderName)
                Return True
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        Else
            Return False
        End If

    End Function ' CreateLocalFolder

    ' Delete the selected items using the framework api
    Private Function DeleteLocalSelectedItems() As Boolean

        Dim message As String
        Dim caption As String

        Dim needsRefresh As Boolean = False

        If lsvLocalFiles.SelectedItems.Count = 0 Then Return False

        message = String.Empty
        caption = String.Empty

        If lsvLocalFiles.SelectedItems.Count > 1 Then
            message = "Are you sure you want to delete these " & lsvLocalFiles.SelectedItems.Count.ToString & " items?" & Environment.NewLine & "(Deleting a folder will delete all of its contents)"
            caption = "Confirm Multiple File Delete"
        Else

            Dim localItem As FileSystemItem = DirectCast(lsvLocalFiles.SelectedItems(0).Tag, FileSystemItem)
            ' Only one selected item
            If TypeOf localItem Is AbstractFolder Then
                message = "Are you sure you want to delete the folder '" & localItem.Name & "'?" & Environment.NewLine & "(Deleting a folder will delete all of its contents)"
                caption = "Confirm Folder Delete"
            Else
                message = "Are you sure you want to delete the file '" & localItem.Name & "'?"
                caption = "Confirm File Delete"
            End If
        End If

        ' Ask confirmation before deleting
        If MessageBox.Show(Me, message, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim index As Integer
            Dim localItem As FileSystemItem

            ' An error on one item is reported and the loop continues with the rest. needsRefresh
            ' becomes True after any successful delete.
            For index = 0 To lsvLocalFiles.SelectedItems.Count - 1

                localItem = DirectCast(lsvLocalFiles.SelectedItems(index).Tag, FileSystemItem)
                Try
                    localItem.Delete()
                    needsRefresh = True
                Catch ex As Exception
                    MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Next
        End If

        Return needsRefresh

    End Function ' DeleteLocalSelectedItems

    ' Initial load of local drives
    Private Sub LoadLocalDrives()

        Dim drive As String

        trvLocalDir.Nodes.Clear()

        ' List all logical drives and add them in the local folders treeview
        For Each drive In Directory.GetLogicalDrives()

            Dim driveTreeNode As TreeNode = New TreeNode
            driveTreeNode.Text = drive
            ' Drive nodes keep the drive string as Tag, while folder nodes keep a FileSystemItem.
            ' LoadLocalFolderContent reads both through Tag.ToString.
            driveTreeNode.Tag = drive
            driveTreeNode.ImageIndex = enumFtpItemIcon.ClosedFolder
            driveTreeNode.SelectedImageIndex = enumFtpItemIcon.OpenedFolder
            trvLocalDir.Nodes.Add(driveTreeNode)
            ' Only "C:\" is preselected, and the selection raises AfterSelect, which loads it.
            ' Without such a drive, nothing is selected at start.
            If drive = "C:\" Then
                trvLocalDir.SelectedNode = driveTreeNode
            End If
            AddVirtualNode(driveTreeNode)

        Next

    End Sub ' LoadLocalDrives

    ' Refresh the local view
    Private Sub LoadLocalFolderContent(ByVal selectedNode As TreeNode)

        Try
            Dim folder As String
            Dim currentFolder As AbstractFolder
            Dim localItem As FileSystemItem

            selectedNode.Nodes.Clear()
            lsvLocalFiles.Items.Clear()
            folder = selectedNode.Tag.ToString
            currentFolder = New DiskFolder(folder)

            For Each localItem In currentFolder.GetItems(False)
                If TypeOf localItem Is AbstractFolder Then
                    AddLocalItemListview(enumFtpItemIcon.ClosedFolder, localItem)
                    AddLocalItemTreeview(selectedNode, localItem)
                Else
                    AddLocalItemListview(enumFtpItemIcon.File, localItem)
                End If
            Next
        Catch ex As Exception
            ' If the folder cannot be read, an error is shown and the list stays cleared.
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub ' LoadLocalFolderContent

    Private Sub LocalCreateFolderAction()

        Me.Cursor = Cursors.WaitCursor

        If CreateLocalFolder() Then
            LoadLocalFolderContent(trvLocalDir.SelectedNode)
        End If

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub LocalDeleteAction()

        Me.Cursor = Cursors.WaitCursor

        If DeleteLocalSelectedItems() Then
            LoadLocalFolderContent(trvLocalDir.SelectedNode)
        End If

        Me.Cursor = Cursors.Default

    End Sub ' LocalDeleteAction

    Private Sub LocalRenameAction()

        Me.Cursor = Cursors.WaitCursor

        If RenameLocalSelectedItems() Then
            LoadLocalFolderContent(trvLocalDir.SelectedNode)
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub LocalTransferAction()

        Me.Cursor = Cursors.WaitCursor
        TransferLocalSelectedItems()
        Me.Cursor = Cursors.Default

    End Sub

    ' Rename the selected items using the framework api
    Private Function RenameLocalSelectedItems() As Boolean

        Dim message As String
        Dim needsRefresh As Boolean = False
        Dim index As Integer
        Dim localItem As FileSystemItem
        Dim formNewName As frmFTPItemName
        Dim newName As String

        If lsvLocalFiles.SelectedItems.Count = 0 Then Return False

        For index = 0 To lsvLocalFiles.SelectedItems.Count - 1

            ' Only a processed item at a time
            localItem = DirectCast(lsvLocalFiles.SelectedItems(index).Tag, FileSystemItem)

            ' Create the form
            formNewName = New frmFTPItemName

            ' Set the old name
            newName = localItem.Name

            ' Generate the message according to the item type
            message = "Enter new name for the "
            If TypeOf localItem Is AbstractFolder Then
                message &= "folder"
            Else
                message &= "file"
            End If

            ' Show the form
            If formNewName.ShowDialog(Me, message, newName) = DialogResult.OK Then

                ' Item needs renaming
                Try
                    localItem.Name = newName
                    needsRefresh = True
                Catch ex As Exception
                    MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If

            formNewName = Nothing

        Next

        Return needsRefresh

    End Function ' RenameLocalSelectedItems

    ' Select a local folder node in the treeview according to a FileSystemItem
    Private Sub SelectLocalFolderNode(ByVal localItem As Xceed.FileSystem.FileSystemItem)

        ' Make sure the currently selected node is expanded
        If Not trvLocalDir.SelectedNode.IsExpanded Then
            ' Expanding raises BeforeExpand, which selects and reloads the folder, so the child
            ' nodes searched below are fresh.
            trvLocalDir.SelectedNode.Expand()
        End If

        ' Search for a child node that maches an item name
        Dim index As Integer
        For index = 0 To trvLocalDir.SelectedNode.Nodes.Count - 1
            ' The first child with the same name wins; no match leaves the selection unchanged.
            If trvLocalDir.SelectedNode.Nodes(index).Tag.Name = localItem.Name Then
                ' Select this node
                trvLocalDir.SelectedNode = trvLocalDir.SelectedNode.Nodes(index)
                Exit Sub
            End If
        Next index

    End Sub

    ' Send the specified file to the ftp server
    Private Function SendFile(ByVal localFile As AbstractFile) As Boolean

        Try
            m_ftpClient.SendFile(localFile.FullName, localFile.Name, False)
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function ' SendFile

    ' Send the specified folder to the ftp server
    Private Function SendMultipleFiles(ByVal folder As AbstractFolder) As Boolean

        Dim currentFolder As String = Nothing
        Try
            ' A remote folder of the same name is created first. Errors from that are ignored, so
            ' an existing folder is reused.
            CreateRemoteFolder(folder.Name)
            ' The current folder is remembered so the following selected items go to the original
            ' folder rather than into this one.
            currentFolder = m_ftpClient.GetCurrentFolder
            ' ChangeRemoteFolderTo has shown its error; nothing is sent into the wrong folder.
            If Not ChangeRemoteFolderTo(folder.Name) Then Return False
            m_ftpClient.SendMultipleFiles(folder.FullName & "*", True, True)
            ' Restoring the folder keeps later items in the loop relative to the folder shown in
            ' the remote tree; a failed send restores it too.
            ChangeRemoteFolderTo(currentFolder)
            Return True
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If currentFolder IsNot Nothing AndAlso m_ftpClient.Connected Then ChangeRemoteFolderTo(currentFolder)
            Return False
        End Try

    End Function ' SendMultipleFiles

    ' Transfer the selected Local item to the reomte server
    Private Sub TransferLocalSelectedItems()

        Dim index As Integer
        Dim needsRefresh As Boolean = False
        Dim localItem As FileSystemItem

        For index = 0 To lsvLocalFiles.SelectedItems.Count - 1

            localItem = DirectCast(lsvLocalFiles.SelectedItems(index).Tag, FileSystemItem)
            ' Anything that is not a folder is cast to AbstractFile.
            If TypeOf localItem Is AbstractFolder Then
                needsRefresh = needsRefresh Or SendMultipleFiles(DirectCast(localItem, AbstractFolder))
            Else
                needsRefresh = needsRefresh Or SendFile(DirectCast(localItem, AbstractFile))
            End If

        Next

        ' Update remote view if necessary
        If needsRefresh Then
            ' The remote view is reloaded only if at least one send succeeded.
            LoadRemoteFolderContent(trvRemoteDir.SelectedNode)
        End If

        ' Reset progress bar, speed and text
        pgbTransfer.Value = 0
        pnlProgressInfo.Text = ""
        pnlSpeed.Text = ""


    End Sub

#End Region

End Class
