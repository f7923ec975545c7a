Partial Class frmFTPClient
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlProgressInfo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlConnectionStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlProgress As System.Windows.Forms.StatusBarPanel
    Friend WithEvents txtConnectionLogInformation As System.Windows.Forms.TextBox
    Friend WithEvents pgbTransfer As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAbort As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuActionAbort As System.Windows.Forms.MenuItem
    Friend WithEvents stbMain As System.Windows.Forms.StatusBar
    Friend WithEvents pnlSpeed As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents btnLocalTransfer As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAction As System.Windows.Forms.MenuItem
    Friend WithEvents btnLocalCreateFolder As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuActionConnect As System.Windows.Forms.MenuItem
    Friend WithEvents btnLocalRename As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuActionDisconnect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuActionChangeCurrentUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRemote As System.Windows.Forms.MenuItem
    Friend WithEvents btnLocalDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuRemoteDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRemoteRename As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRemoteCreateFolder As System.Windows.Forms.MenuItem
    Friend WithEvents colLocalDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuRemoteTransfer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLocal As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLocalDelete As System.Windows.Forms.MenuItem
    Friend WithEvents colLocalSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuLocalRename As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLocalCreateFolder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLocalTransfer As System.Windows.Forms.MenuItem
    Friend WithEvents colLocalName As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuOption As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionPassiveTransfer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionPreAllocateStorage As System.Windows.Forms.MenuItem
    Friend WithEvents lblLocalTitle As System.Windows.Forms.Label
    Friend WithEvents mnuOptionRepresentationType As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionRepresentationTypeAscii As System.Windows.Forms.MenuItem
    Friend WithEvents trvLocalDir As System.Windows.Forms.TreeView
    Friend WithEvents mnuOptionRepresentationTypeBinary As System.Windows.Forms.MenuItem
    Friend WithEvents imgFtpItemType As System.Windows.Forms.ImageList
    Friend WithEvents splLocal As System.Windows.Forms.Splitter
    Friend WithEvents imgMain As System.Windows.Forms.ImageList
    Friend WithEvents imgFolderContentToolbar As System.Windows.Forms.ImageList
    Friend WithEvents tlbMain As System.Windows.Forms.ToolBar
    Friend WithEvents tlbLocalFolderContent As System.Windows.Forms.ToolBar
    Friend WithEvents btnConnect As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDisconnect As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnChangeUser As System.Windows.Forms.ToolBarButton
    Friend WithEvents lsvLocalFiles As System.Windows.Forms.ListView
    Friend WithEvents pnlRemote As System.Windows.Forms.Panel
    Friend WithEvents lsvRemoteFiles As System.Windows.Forms.ListView
    Friend WithEvents pnlLocal As System.Windows.Forms.Panel
    Friend WithEvents tlbRemoteFolderContent As System.Windows.Forms.ToolBar
    Friend WithEvents btnRemoteTransfer As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnRemoteCreateFolder As System.Windows.Forms.ToolBarButton
    Friend WithEvents splRemote As System.Windows.Forms.Splitter
    Friend WithEvents trvRemoteDir As System.Windows.Forms.TreeView
    Friend WithEvents btnRemoteRename As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblRemoteTitle As System.Windows.Forms.Label
    Friend WithEvents colRemoteName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRemoteSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRemoteDateTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnRemoteDelete As System.Windows.Forms.ToolBarButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFTPClient))
        Me.mainMenu = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuAction = New System.Windows.Forms.MenuItem
        Me.mnuActionConnect = New System.Windows.Forms.MenuItem
        Me.mnuActionDisconnect = New System.Windows.Forms.MenuItem
        Me.mnuActionChangeCurrentUser = New System.Windows.Forms.MenuItem
        Me.mnuActionAbort = New System.Windows.Forms.MenuItem
        Me.mnuRemote = New System.Windows.Forms.MenuItem
        Me.mnuRemoteDelete = New System.Windows.Forms.MenuItem
        Me.mnuRemoteRename = New System.Windows.Forms.MenuItem
        Me.mnuRemoteCreateFolder = New System.Windows.Forms.MenuItem
        Me.mnuRemoteTransfer = New System.Windows.Forms.MenuItem
        Me.mnuLocal = New System.Windows.Forms.MenuItem
        Me.mnuLocalDelete = New System.Windows.Forms.MenuItem
        Me.mnuLocalRename = New System.Windows.Forms.MenuItem
        Me.mnuLocalCreateFolder = New System.Windows.Forms.MenuItem
        Me.mnuLocalTransfer = New System.Windows.Forms.MenuItem
        Me.mnuOption = New System.Windows.Forms.MenuItem
        Me.mnuOptionPassiveTransfer = New System.Windows.Forms.MenuItem
        Me.mnuOptionPreAllocateStorage = New System.Windows.Forms.MenuItem
        Me.mnuOptionRepresentationType = New System.Windows.Forms.MenuItem
        Me.mnuOptionRepresentationTypeAscii = New System.Windows.Forms.MenuItem
        Me.mnuOptionRepresentationTypeBinary = New System.Windows.Forms.MenuItem
        Me.imgFtpItemType = New System.Windows.Forms.ImageList(Me.components)
        Me.imgMain = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFolderContentToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.tlbMain = New System.Windows.Forms.ToolBar
        Me.btnConnect = New System.Windows.Forms.ToolBarButton
        Me.btnDisconnect = New System.Windows.Forms.ToolBarButton
        Me.btnChangeUser = New System.Windows.Forms.ToolBarButton
        Me.btnAbort = New System.Windows.Forms.ToolBarButton
        Me.pnlRemote = New System.Windows.Forms.Panel
        Me.lsvRemoteFiles = New System.Windows.Forms.ListView
        Me.colRemoteName = New System.Windows.Forms.ColumnHeader
        Me.colRemoteSize = New System.Windows.Forms.ColumnHeader
        Me.colRemoteDateTime = New System.Windows.Forms.ColumnHeader
        Me.tlbRemoteFolderContent = New System.Windows.Forms.ToolBar
        Me.btnRemoteDelete = New System.Windows.Forms.ToolBarButton
        Me.btnRemoteRename = New System.Windows.Forms.ToolBarButton
        Me.btnRemoteCreateFolder = New System.Windows.Forms.ToolBarButton
        Me.btnRemoteTransfer = New System.Windows.Forms.ToolBarButton
        Me.splRemote = New System.Windows.Forms.Splitter
        Me.trvRemoteDir = New System.Windows.Forms.TreeView
        Me.lblRemoteTitle = New System.Windows.Forms.Label
        Me.pnlLocal = New System.Windows.Forms.Panel
        Me.lsvLocalFiles = New System.Windows.Forms.ListView
        Me.colLocalName = New System.Windows.Forms.ColumnHeader
        Me.colLocalSize = New System.Windows.Forms.ColumnHeader
        Me.colLocalDate = New System.Windows.Forms.ColumnHeader
        Me.tlbLocalFolderContent = New System.Windows.Forms.ToolBar
        Me.btnLocalDelete = New System.Windows.Forms.ToolBarButton
        Me.btnLocalRename = New System.Windows.Forms.ToolBarButton
        Me.btnLocalCreateFolder = New System.Windows.Forms.ToolBarButton
        Me.btnLocalTransfer = New System.Windows.Forms.ToolBarButton
        Me.splLocal = New System.Windows.Forms.Splitter
        Me.trvLocalDir = New System.Windows.Forms.TreeView
        Me.lblLocalTitle = New System.Windows.Forms.Label
        Me.stbMain = New System.Windows.Forms.StatusBar
        Me.pnlConnectionStatus = New System.Windows.Forms.StatusBarPanel
        Me.pnlProgressInfo = New System.Windows.Forms.StatusBarPanel
        Me.pnlSpeed = New System.Windows.Forms.StatusBarPanel
        Me.pnlProgress = New System.Windows.Forms.StatusBarPanel
        Me.txtConnectionLogInformation = New System.Windows.Forms.TextBox
        Me.pgbTransfer = New System.Windows.Forms.ProgressBar
        Me.pnlRemote.SuspendLayout()
        Me.pnlLocal.SuspendLayout()
        CType(Me.pnlConnectionStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlProgressInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainMenu
        '
        Me.mainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuAction, Me.mnuRemote, Me.mnuLocal, Me.mnuOption})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 0
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuAction
        '
        Me.mnuAction.Index = 1
        Me.mnuAction.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuActionConnect, Me.mnuActionDisconnect, Me.mnuActionChangeCurrentUser, Me.mnuActionAbort})
        Me.mnuAction.Text = "&Actions"
        '
        'mnuActionConnect
        '
        Me.mnuActionConnect.Index = 0
        Me.mnuActionConnect.Text = "&Connect..."
        '
        'mnuActionDisconnect
        '
        Me.mnuActionDisconnect.Index = 1
        Me.mnuActionDisconnect.Text = "&Disconnect"
        '
        'mnuActionChangeCurrentUser
        '
        Me.mnuActionChangeCurrentUser.Index = 2
        Me.mnuActionChangeCurrentUser.Text = "&Change current user..."
        '
        'mnuActionAbort
        '
        Me.mnuActionAbort.Index = 3
        Me.mnuActionAbort.Text = "&Abort"
        '
        'mnuRemote
        '
        Me.mnuRemote.Index = 2
        Me.mnuRemote.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRemoteDelete, Me.mnuRemoteRename, Me.mnuRemoteCreateFolder, Me.mnuRemoteTransfer})
        Me.mnuRemote.Text = "&Remote"
        '
        'mnuRemoteDelete
        '
        Me.mnuRemoteDelete.Index = 0
        Me.mnuRemoteDelete.Text = "&Delete..."
        '
        'mnuRemoteRename
        '
        Me.mnuRemoteRename.Index = 1
        Me.mnuRemoteRename.Text = "&Rename..."
        '
        'mnuRemoteCreateFolder
        '
        Me.mnuRemoteCreateFolder.Index = 2
        Me.mnuRemoteCreateFolder.Text = "&Create folder..."
        '
        'mnuRemoteTransfer
        '
        Me.mnuRemoteTransfer.Index = 3
        Me.mnuRemoteTransfer.Text = "&Transfer"
        '
        'mnuLocal
        '
        Me.mnuLocal.Index = 3
        Me.mnuLocal.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLocalDelete, Me.mnuLocalRename, Me.mnuLocalCreateFolder, Me.mnuLocalTransfer})
        Me.mnuLocal.Text = "&Local"
        '
        'mnuLocalDelete
        '
        Me.mnuLocalDelete.Index = 0
        Me.mnuLocalDelete.Text = "&Delete..."
        '
        'mnuLocalRename
        '
        Me.mnuLocalRename.Index = 1
        Me.mnuLocalRename.Text = "&Rename..."
        '
        'mnuLocalCreateFolder
        '
        Me.mnuLocalCreateFolder.Index = 2
        Me.mnuLocalCreateFolder.Text = "&Create folder..."
        '
        'mnuLocalTransfer
        '
        Me.mnuLocalTransfer.Index = 3
        Me.mnuLocalTransfer.Text = "&Trasnfer"
        '
        'mnuOption
        '
        Me.mnuOption.Index = 4
        Me.mnuOption.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionPassiveTransfer, Me.mnuOptionPreAllocateStorage, Me.mnuOptionRepresentationType})
        Me.mnuOption.Text = "&Options"
        '
        'mnuOptionPassiveTransfer
        '
        Me.mnuOptionPassiveTransfer.Checked = True
        Me.mnuOptionPassiveTransfer.Index = 0
        Me.mnuOptionPassiveTransfer.Text = "&Passive transfer"
        '
        'mnuOptionPreAllocateStorage
        '
        Me.mnuOptionPreAllocateStorage.Index = 1
        Me.mnuOptionPreAllocateStorage.Text = "Pr&e allocate storage"
        '
        'mnuOptionRepresentationType
        '
        Me.mnuOptionRepresentationType.Index = 2
        Me.mnuOptionRepresentationType.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionRepresentationTypeAscii, Me.mnuOptionRepresentationTypeBinary})
        Me.mnuOptionRepresentationType.Text = "&Representation type"
        '
        'mnuOptionRepresentationTypeAscii
        '
        Me.mnuOptionRepresentationTypeAscii.Index = 0
        Me.mnuOptionRepresentationTypeAscii.RadioCheck = True
        Me.mnuOptionRepresentationTypeAscii.Text = "&Ascii"
        '
        'mnuOptionRepresentationTypeBinary
        '
        Me.mnuOptionRepresentationTypeBinary.Checked = True
        Me.mnuOptionRepresentationTypeBinary.Index = 1
        Me.mnuOptionRepresentationTypeBinary.RadioCheck = True
        Me.mnuOptionRepresentationTypeBinary.Text = "&Binary"
        '
        'imgFtpItemType
        '
        Me.imgFtpItemType.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgFtpItemType.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFtpItemType.ImageStream = CType(resources.GetObject("imgFtpItemType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFtpItemType.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgMain
        '
        Me.imgMain.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgMain.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgMain.ImageStream = CType(resources.GetObject("imgMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMain.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgFolderContentToolbar
        '
        Me.imgFolderContentToolbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgFolderContentToolbar.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFolderContentToolbar.ImageStream = CType(resources.GetObject("imgFolderContentToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFolderContentToolbar.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlbMain
        '
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnConnect, Me.btnDisconnect, Me.btnChangeUser, Me.btnAbort})
        Me.tlbMain.Dock = System.Windows.Forms.DockStyle.None
        Me.tlbMain.DropDownArrows = True
        Me.tlbMain.ImageList = Me.imgMain
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = True
        Me.tlbMain.Size = New System.Drawing.Size(280, 42)
        Me.tlbMain.TabIndex = 9
        '
        'btnConnect
        '
        Me.btnConnect.ImageIndex = 0
        Me.btnConnect.Text = "Connect"
        '
        'btnDisconnect
        '
        Me.btnDisconnect.ImageIndex = 1
        Me.btnDisconnect.Text = "Disconnect"
        '
        'btnChangeUser
        '
        Me.btnChangeUser.ImageIndex = 2
        Me.btnChangeUser.Text = "Change current user"
        '
        'btnAbort
        '
        Me.btnAbort.ImageIndex = 3
        Me.btnAbort.Text = "Abort!"
        '
        'pnlRemote
        '
        Me.pnlRemote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlRemote.Controls.Add(Me.lsvRemoteFiles)
        Me.pnlRemote.Controls.Add(Me.tlbRemoteFolderContent)
        Me.pnlRemote.Controls.Add(Me.splRemote)
        Me.pnlRemote.Controls.Add(Me.trvRemoteDir)
        Me.pnlRemote.Controls.Add(Me.lblRemoteTitle)
        Me.pnlRemote.Location = New System.Drawing.Point(352, 48)
        Me.pnlRemote.Name = "pnlRemote"
        Me.pnlRemote.Size = New System.Drawing.Size(376, 248)
        Me.pnlRemote.TabIndex = 10
        '
        'lsvRemoteFiles
        '
        Me.lsvRemoteFiles.AllowColumnReorder = True
        Me.lsvRemoteFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colRemoteName, Me.colRemoteSize, Me.colRemoteDateTime})
        Me.lsvRemoteFiles.Location = New System.Drawing.Point(8, 160)
        Me.lsvRemoteFiles.Name = "lsvRemoteFiles"
        Me.lsvRemoteFiles.Size = New System.Drawing.Size(360, 80)
        Me.lsvRemoteFiles.SmallImageList = Me.imgFtpItemType
        Me.lsvRemoteFiles.TabIndex = 3
        Me.lsvRemoteFiles.View = System.Windows.Forms.View.Details
        '
        'colRemoteName
        '
        Me.colRemoteName.Text = "Name"
        Me.colRemoteName.Width = 152
        '
        'colRemoteSize
        '
        Me.colRemoteSize.Text = "Size"
        Me.colRemoteSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colRemoteSize.Width = 99
        '
        'colRemoteDateTime
        '
        Me.colRemoteDateTime.Text = "Date"
        Me.colRemoteDateTime.Width = 103
        '
        'tlbRemoteFolderContent
        '
        Me.tlbRemoteFolderContent.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnRemoteDelete, Me.btnRemoteRename, Me.btnRemoteCreateFolder, Me.btnRemoteTransfer})
        Me.tlbRemoteFolderContent.Dock = System.Windows.Forms.DockStyle.None
        Me.tlbRemoteFolderContent.DropDownArrows = True
        Me.tlbRemoteFolderContent.ImageList = Me.imgFolderContentToolbar
        Me.tlbRemoteFolderContent.Location = New System.Drawing.Point(8, 32)
        Me.tlbRemoteFolderContent.Name = "tlbRemoteFolderContent"
        Me.tlbRemoteFolderContent.ShowToolTips = True
        Me.tlbRemoteFolderContent.Size = New System.Drawing.Size(232, 42)
        Me.tlbRemoteFolderContent.TabIndex = 2
        '
        'btnRemoteDelete
        '
        Me.btnRemoteDelete.ImageIndex = 0
        Me.btnRemoteDelete.Text = "Delete"
        '
        'btnRemoteRename
        '
        Me.btnRemoteRename.ImageIndex = 1
        Me.btnRemoteRename.Text = "Rename"
        '
        'btnRemoteCreateFolder
        '
        Me.btnRemoteCreateFolder.ImageIndex = 3
        Me.btnRemoteCreateFolder.Text = "Create folder"
        '
        'btnRemoteTransfer
        '
        Me.btnRemoteTransfer.ImageIndex = 2
        Me.btnRemoteTransfer.Text = "Transfer"
        '
        'splRemote
        '
        Me.splRemote.Location = New System.Drawing.Point(0, 0)
        Me.splRemote.Name = "splRemote"
        Me.splRemote.Size = New System.Drawing.Size(3, 248)
        Me.splRemote.TabIndex = 2
        Me.splRemote.TabStop = False
        '
        'trvRemoteDir
        '
        Me.trvRemoteDir.HideSelection = False
        Me.trvRemoteDir.ImageList = Me.imgFtpItemType
        Me.trvRemoteDir.Location = New System.Drawing.Point(8, 80)
        Me.trvRemoteDir.Name = "trvRemoteDir"
        Me.trvRemoteDir.SelectedImageIndex = 1
        Me.trvRemoteDir.ShowLines = False
        Me.trvRemoteDir.Size = New System.Drawing.Size(360, 72)
        Me.trvRemoteDir.Sorted = True
        Me.trvRemoteDir.TabIndex = 1
        '
        'lblRemoteTitle
        '
        Me.lblRemoteTitle.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemoteTitle.ForeColor = System.Drawing.Color.Red
        Me.lblRemoteTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblRemoteTitle.Name = "lblRemoteTitle"
        Me.lblRemoteTitle.Size = New System.Drawing.Size(56, 16)
        Me.lblRemoteTitle.TabIndex = 0
        Me.lblRemoteTitle.Text = "Remote"
        '
        'pnlLocal
        '
        Me.pnlLocal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlLocal.Controls.Add(Me.lsvLocalFiles)
        Me.pnlLocal.Controls.Add(Me.tlbLocalFolderContent)
        Me.pnlLocal.Controls.Add(Me.splLocal)
        Me.pnlLocal.Controls.Add(Me.trvLocalDir)
        Me.pnlLocal.Controls.Add(Me.lblLocalTitle)
        Me.pnlLocal.Location = New System.Drawing.Point(0, 48)
        Me.pnlLocal.Name = "pnlLocal"
        Me.pnlLocal.Size = New System.Drawing.Size(344, 248)
        Me.pnlLocal.TabIndex = 12
        '
        'lsvLocalFiles
        '
        Me.lsvLocalFiles.AllowColumnReorder = True
        Me.lsvLocalFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colLocalName, Me.colLocalSize, Me.colLocalDate})
        Me.lsvLocalFiles.Location = New System.Drawing.Point(8, 160)
        Me.lsvLocalFiles.Name = "lsvLocalFiles"
        Me.lsvLocalFiles.Size = New System.Drawing.Size(328, 78)
        Me.lsvLocalFiles.SmallImageList = Me.imgFtpItemType
        Me.lsvLocalFiles.TabIndex = 7
        Me.lsvLocalFiles.View = System.Windows.Forms.View.Details
        '
        'colLocalName
        '
        Me.colLocalName.Text = "Name"
        Me.colLocalName.Width = 148
        '
        'colLocalSize
        '
        Me.colLocalSize.Text = "Size"
        Me.colLocalSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colLocalSize.Width = 76
        '
        'colLocalDate
        '
        Me.colLocalDate.Text = "Date"
        Me.colLocalDate.Width = 96
        '
        'tlbLocalFolderContent
        '
        Me.tlbLocalFolderContent.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnLocalDelete, Me.btnLocalRename, Me.btnLocalCreateFolder, Me.btnLocalTransfer})
        Me.tlbLocalFolderContent.Dock = System.Windows.Forms.DockStyle.None
        Me.tlbLocalFolderContent.DropDownArrows = True
        Me.tlbLocalFolderContent.ImageList = Me.imgFolderContentToolbar
        Me.tlbLocalFolderContent.Location = New System.Drawing.Point(8, 32)
        Me.tlbLocalFolderContent.Name = "tlbLocalFolderContent"
        Me.tlbLocalFolderContent.ShowToolTips = True
        Me.tlbLocalFolderContent.Size = New System.Drawing.Size(232, 42)
        Me.tlbLocalFolderContent.TabIndex = 6
        '
        'btnLocalDelete
        '
        Me.btnLocalDelete.ImageIndex = 0
        Me.btnLocalDelete.Text = "Delete"
        '
        'btnLocalRename
        '
        Me.btnLocalRename.ImageIndex = 1
        Me.btnLocalRename.Text = "Rename"
        '
        'btnLocalCreateFolder
        '
        Me.btnLocalCreateFolder.ImageIndex = 3
        Me.btnLocalCreateFolder.Text = "Create folder"
        '
        'btnLocalTransfer
        '
        Me.btnLocalTransfer.ImageIndex = 2
        Me.btnLocalTransfer.Text = "Transfer"
        '
        'splLocal
        '
        Me.splLocal.Location = New System.Drawing.Point(0, 0)
        Me.splLocal.Name = "splLocal"
        Me.splLocal.Size = New System.Drawing.Size(3, 248)
        Me.splLocal.TabIndex = 2
        Me.splLocal.TabStop = False
        '
        'trvLocalDir
        '
        Me.trvLocalDir.HideSelection = False
        Me.trvLocalDir.ImageList = Me.imgFtpItemType
        Me.trvLocalDir.Location = New System.Drawing.Point(8, 80)
        Me.trvLocalDir.Name = "trvLocalDir"
        Me.trvLocalDir.ShowLines = False
        Me.trvLocalDir.Size = New System.Drawing.Size(328, 72)
        Me.trvLocalDir.Sorted = True
        Me.trvLocalDir.TabIndex = 5
        '
        'lblLocalTitle
        '
        Me.lblLocalTitle.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalTitle.ForeColor = System.Drawing.Color.Red
        Me.lblLocalTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblLocalTitle.Name = "lblLocalTitle"
        Me.lblLocalTitle.Size = New System.Drawing.Size(40, 16)
        Me.lblLocalTitle.TabIndex = 0
        Me.lblLocalTitle.Text = "Local"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 426)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.pnlConnectionStatus, Me.pnlProgressInfo, Me.pnlSpeed, Me.pnlProgress})
        Me.stbMain.ShowPanels = True
        Me.stbMain.Size = New System.Drawing.Size(728, 22)
        Me.stbMain.TabIndex = 13
        '
        'pnlConnectionStatus
        '
        Me.pnlConnectionStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.pnlConnectionStatus.Icon = CType(resources.GetObject("pnlConnectionStatus.Icon"), System.Drawing.Icon)
        Me.pnlConnectionStatus.Text = "Disconnected"
        Me.pnlConnectionStatus.Width = 562
        '
        'pnlProgressInfo
        '
        Me.pnlProgressInfo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.pnlProgressInfo.MinWidth = 25
        Me.pnlProgressInfo.Width = 25
        '
        'pnlSpeed
        '
        Me.pnlSpeed.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.pnlSpeed.MinWidth = 25
        Me.pnlSpeed.Width = 25
        '
        'pnlProgress
        '
        Me.pnlProgress.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.pnlProgress.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        '
        'txtConnectionLogInformation
        '
        Me.txtConnectionLogInformation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConnectionLogInformation.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConnectionLogInformation.ForeColor = System.Drawing.Color.Red
        Me.txtConnectionLogInformation.Location = New System.Drawing.Point(0, 304)
        Me.txtConnectionLogInformation.MaxLength = 0
        Me.txtConnectionLogInformation.Multiline = True
        Me.txtConnectionLogInformation.Name = "txtConnectionLogInformation"
        Me.txtConnectionLogInformation.ReadOnly = True
        Me.txtConnectionLogInformation.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConnectionLogInformation.Size = New System.Drawing.Size(728, 112)
        Me.txtConnectionLogInformation.TabIndex = 14
        Me.txtConnectionLogInformation.Text = ""
        '
        'pgbTransfer
        '
        Me.pgbTransfer.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.pgbTransfer.Location = New System.Drawing.Point(616, 430)
        Me.pgbTransfer.Name = "pgbTransfer"
        Me.pgbTransfer.Size = New System.Drawing.Size(96, 14)
        Me.pgbTransfer.TabIndex = 15
        '
        'frmFTPClient
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(728, 448)
        Me.Controls.Add(Me.pgbTransfer)
        Me.Controls.Add(Me.pnlLocal)
        Me.Controls.Add(Me.txtConnectionLogInformation)
        Me.Controls.Add(Me.stbMain)
        Me.Controls.Add(Me.pnlRemote)
        Me.Controls.Add(Me.tlbMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Menu = Me.mainMenu
        Me.MinimizeBox = False
        Me.Name = "frmFTPClient"
        Me.ShowInTaskbar = False
        Me.Text = "UX TB: FTP Client"
        Me.pnlRemote.ResumeLayout(False)
        Me.pnlLocal.ResumeLayout(False)
        CType(Me.pnlConnectionStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlProgressInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
