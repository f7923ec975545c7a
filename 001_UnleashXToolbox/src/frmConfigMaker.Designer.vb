<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmConfigMaker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpMain = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBootPassMaxTries = New System.Windows.Forms.TextBox
        Me.txtBootPass = New System.Windows.Forms.TextBox
        Me.txtMsDash = New System.Windows.Forms.TextBox
        Me.tpNewsfeed = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.lstNFUrls = New System.Windows.Forms.ListBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtNewsfeedInterval = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmbNewsfeedEnable = New System.Windows.Forms.ComboBox
        Me.tpNetwork = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtDNS2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDNS1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtGateway = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSubnet = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtIP = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbNetType = New System.Windows.Forms.ComboBox
        Me.cmbNetEnable = New System.Windows.Forms.ComboBox
        Me.tpFTP = New System.Windows.Forms.TabPage
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtGreeting = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtMaxUsers = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtFTPPassword = New System.Windows.Forms.TextBox
        Me.txtFTPUsername = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbAllowAnon = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbFTPEnable = New System.Windows.Forms.ComboBox
        Me.tpPrefrences1 = New System.Windows.Forms.TabPage
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtMusicPath = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmbRandomSoundTrack = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmbEnableSoundtrack = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtMusicVolume = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtSoundVolume = New System.Windows.Forms.TextBox
        Me.txtAudioCDLocation = New System.Windows.Forms.TextBox
        Me.txtDVDLocation = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmbDataAutoLaunch = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbAudioCDAutoLaunch = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmbDvdAutolaunch = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cmbGamesAutolaunch = New System.Windows.Forms.ComboBox
        Me.tpPrefrences2 = New System.Windows.Forms.TabPage
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtScreensaverText = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtScreenSaverType = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtScreensaverWait = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cmbEnableDriveG = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmbEnableDriveF = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtAutoTurnOff = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtFanSpeed = New System.Windows.Forms.TextBox
        Me.txtSkinsPath = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSMTPAddress = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmbSMTPSynchro = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cmbUseFahrenheit = New System.Windows.Forms.ComboBox
        Me.tpMenu = New System.Windows.Forms.TabPage
        Me.rtfMenu = New System.Windows.Forms.RichTextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.tpMain.SuspendLayout()
        Me.tpNewsfeed.SuspendLayout()
        Me.tpNetwork.SuspendLayout()
        Me.tpFTP.SuspendLayout()
        Me.tpPrefrences1.SuspendLayout()
        Me.tpPrefrences2.SuspendLayout()
        Me.tpMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgLogo
        '
        Me.imgLogo.Location = New System.Drawing.Point(0, 0)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(182, 161)
        Me.imgLogo.TabIndex = 0
        Me.imgLogo.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Lime
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(48, 208)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 24)
        Me.btnClose.TabIndex = 16
        Me.btnClose.Text = "Close"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpMain)
        Me.TabControl1.Controls.Add(Me.tpNewsfeed)
        Me.TabControl1.Controls.Add(Me.tpNetwork)
        Me.TabControl1.Controls.Add(Me.tpFTP)
        Me.TabControl1.Controls.Add(Me.tpPrefrences1)
        Me.TabControl1.Controls.Add(Me.tpPrefrences2)
        Me.TabControl1.Controls.Add(Me.tpMenu)
        Me.TabControl1.Location = New System.Drawing.Point(184, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(512, 240)
        Me.TabControl1.TabIndex = 17
        '
        'tpMain
        '
        Me.tpMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpMain.Controls.Add(Me.Label3)
        Me.tpMain.Controls.Add(Me.Label2)
        Me.tpMain.Controls.Add(Me.Label1)
        Me.tpMain.Controls.Add(Me.txtBootPassMaxTries)
        Me.tpMain.Controls.Add(Me.txtBootPass)
        Me.tpMain.Controls.Add(Me.txtMsDash)
        Me.tpMain.Location = New System.Drawing.Point(4, 25)
        Me.tpMain.Name = "tpMain"
        Me.tpMain.Size = New System.Drawing.Size(504, 211)
        Me.tpMain.TabIndex = 0
        Me.tpMain.Text = "Main"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Password Max Tries:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Bootup Password:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "MSDashboard Location:"
        '
        'txtBootPassMaxTries
        '
        Me.txtBootPassMaxTries.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBootPassMaxTries.ForeColor = System.Drawing.Color.Red
        Me.txtBootPassMaxTries.Location = New System.Drawing.Point(168, 80)
        Me.txtBootPassMaxTries.Name = "txtBootPassMaxTries"
        Me.txtBootPassMaxTries.Size = New System.Drawing.Size(104, 24)
        Me.txtBootPassMaxTries.TabIndex = 2
        Me.txtBootPassMaxTries.Text = """3"""
        '
        'txtBootPass
        '
        Me.txtBootPass.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBootPass.ForeColor = System.Drawing.Color.Red
        Me.txtBootPass.Location = New System.Drawing.Point(168, 48)
        Me.txtBootPass.Name = "txtBootPass"
        Me.txtBootPass.Size = New System.Drawing.Size(104, 24)
        Me.txtBootPass.TabIndex = 1
        Me.txtBootPass.Text = "Xbox"
        '
        'txtMsDash
        '
        Me.txtMsDash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMsDash.ForeColor = System.Drawing.Color.Red
        Me.txtMsDash.Location = New System.Drawing.Point(168, 16)
        Me.txtMsDash.Name = "txtMsDash"
        Me.txtMsDash.Size = New System.Drawing.Size(104, 24)
        Me.txtMsDash.TabIndex = 0
        Me.txtMsDash.Text = "C:\xboxdash.xbe"
        '
        'tpNewsfeed
        '
        Me.tpNewsfeed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpNewsfeed.Controls.Add(Me.Label20)
        Me.tpNewsfeed.Controls.Add(Me.lstNFUrls)
        Me.tpNewsfeed.Controls.Add(Me.Label19)
        Me.tpNewsfeed.Controls.Add(Me.txtNewsfeedInterval)
        Me.tpNewsfeed.Controls.Add(Me.Label18)
        Me.tpNewsfeed.Controls.Add(Me.cmbNewsfeedEnable)
        Me.tpNewsfeed.Location = New System.Drawing.Point(4, 25)
        Me.tpNewsfeed.Name = "tpNewsfeed"
        Me.tpNewsfeed.Size = New System.Drawing.Size(504, 211)
        Me.tpNewsfeed.TabIndex = 3
        Me.tpNewsfeed.Text = "Newsfeed"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 20)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "URLS:"
        '
        'lstNFUrls
        '
        Me.lstNFUrls.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstNFUrls.ForeColor = System.Drawing.Color.Red
        Me.lstNFUrls.ItemHeight = 16
        Me.lstNFUrls.Items.AddRange(New Object() {"www.xbox-scene.com/xbox1data/xbox-scene.xml", "www.xbins.org/xbins.xml"})
        Me.lstNFUrls.Location = New System.Drawing.Point(8, 96)
        Me.lstNFUrls.Name = "lstNFUrls"
        Me.lstNFUrls.Size = New System.Drawing.Size(192, 84)
        Me.lstNFUrls.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 20)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Interval:"
        '
        'txtNewsfeedInterval
        '
        Me.txtNewsfeedInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNewsfeedInterval.ForeColor = System.Drawing.Color.Red
        Me.txtNewsfeedInterval.Location = New System.Drawing.Point(96, 40)
        Me.txtNewsfeedInterval.Name = "txtNewsfeedInterval"
        Me.txtNewsfeedInterval.Size = New System.Drawing.Size(104, 24)
        Me.txtNewsfeedInterval.TabIndex = 17
        Me.txtNewsfeedInterval.Text = """30"""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 20)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Enabled:"
        '
        'cmbNewsfeedEnable
        '
        Me.cmbNewsfeedEnable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNewsfeedEnable.ForeColor = System.Drawing.Color.Red
        Me.cmbNewsfeedEnable.Items.AddRange(New Object() {"""True""", """False"""})
        Me.cmbNewsfeedEnable.Location = New System.Drawing.Point(96, 8)
        Me.cmbNewsfeedEnable.Name = "cmbNewsfeedEnable"
        Me.cmbNewsfeedEnable.Size = New System.Drawing.Size(88, 24)
        Me.cmbNewsfeedEnable.TabIndex = 5
        Me.cmbNewsfeedEnable.Text = """False"""
        '
        'tpNetwork
        '
        Me.tpNetwork.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpNetwork.Controls.Add(Me.Label10)
        Me.tpNetwork.Controls.Add(Me.txtDNS2)
        Me.tpNetwork.Controls.Add(Me.Label9)
        Me.tpNetwork.Controls.Add(Me.txtDNS1)
        Me.tpNetwork.Controls.Add(Me.Label8)
        Me.tpNetwork.Controls.Add(Me.txtGateway)
        Me.tpNetwork.Controls.Add(Me.Label7)
        Me.tpNetwork.Controls.Add(Me.txtSubnet)
        Me.tpNetwork.Controls.Add(Me.Label6)
        Me.tpNetwork.Controls.Add(Me.txtIP)
        Me.tpNetwork.Controls.Add(Me.Label5)
        Me.tpNetwork.Controls.Add(Me.Label4)
        Me.tpNetwork.Controls.Add(Me.cmbNetType)
        Me.tpNetwork.Controls.Add(Me.cmbNetEnable)
        Me.tpNetwork.Location = New System.Drawing.Point(4, 25)
        Me.tpNetwork.Name = "tpNetwork"
        Me.tpNetwork.Size = New System.Drawing.Size(504, 211)
        Me.tpNetwork.TabIndex = 1
        Me.tpNetwork.Text = "Network"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(176, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 20)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "DNS2:"
        '
        'txtDNS2
        '
        Me.txtDNS2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDNS2.ForeColor = System.Drawing.Color.Red
        Me.txtDNS2.Location = New System.Drawing.Point(240, 48)
        Me.txtDNS2.MaxLength = 15
        Me.txtDNS2.Name = "txtDNS2"
        Me.txtDNS2.Size = New System.Drawing.Size(104, 24)
        Me.txtDNS2.TabIndex = 14
        Me.txtDNS2.Text = "192.168.0.7"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(176, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 20)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "DNS1:"
        '
        'txtDNS1
        '
        Me.txtDNS1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDNS1.ForeColor = System.Drawing.Color.Red
        Me.txtDNS1.Location = New System.Drawing.Point(240, 16)
        Me.txtDNS1.MaxLength = 15
        Me.txtDNS1.Name = "txtDNS1"
        Me.txtDNS1.Size = New System.Drawing.Size(104, 24)
        Me.txtDNS1.TabIndex = 12
        Me.txtDNS1.Text = "192.168.0.1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Gateway:"
        '
        'txtGateway
        '
        Me.txtGateway.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGateway.ForeColor = System.Drawing.Color.Red
        Me.txtGateway.Location = New System.Drawing.Point(72, 144)
        Me.txtGateway.MaxLength = 15
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Size = New System.Drawing.Size(104, 24)
        Me.txtGateway.TabIndex = 10
        Me.txtGateway.Text = "192.168.0.1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 20)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Subnet:"
        '
        'txtSubnet
        '
        Me.txtSubnet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubnet.ForeColor = System.Drawing.Color.Red
        Me.txtSubnet.Location = New System.Drawing.Point(72, 112)
        Me.txtSubnet.MaxLength = 15
        Me.txtSubnet.Name = "txtSubnet"
        Me.txtSubnet.Size = New System.Drawing.Size(104, 24)
        Me.txtSubnet.TabIndex = 8
        Me.txtSubnet.Text = "255.255.255.0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "IP:"
        '
        'txtIP
        '
        Me.txtIP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtIP.ForeColor = System.Drawing.Color.Red
        Me.txtIP.Location = New System.Drawing.Point(72, 80)
        Me.txtIP.MaxLength = 15
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(104, 24)
        Me.txtIP.TabIndex = 6
        Me.txtIP.Text = "192.168.1.100"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Type:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Enabled:"
        '
        'cmbNetType
        '
        Me.cmbNetType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNetType.ForeColor = System.Drawing.Color.Red
        Me.cmbNetType.Items.AddRange(New Object() {"Static", "DHCP"})
        Me.cmbNetType.Location = New System.Drawing.Point(72, 48)
        Me.cmbNetType.Name = "cmbNetType"
        Me.cmbNetType.Size = New System.Drawing.Size(88, 24)
        Me.cmbNetType.TabIndex = 1
        Me.cmbNetType.Text = """Static"""
        '
        'cmbNetEnable
        '
        Me.cmbNetEnable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNetEnable.ForeColor = System.Drawing.Color.Red
        Me.cmbNetEnable.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbNetEnable.Location = New System.Drawing.Point(72, 16)
        Me.cmbNetEnable.Name = "cmbNetEnable"
        Me.cmbNetEnable.Size = New System.Drawing.Size(88, 24)
        Me.cmbNetEnable.TabIndex = 0
        Me.cmbNetEnable.Text = """Yes"""
        '
        'tpFTP
        '
        Me.tpFTP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpFTP.Controls.Add(Me.Label17)
        Me.tpFTP.Controls.Add(Me.txtGreeting)
        Me.tpFTP.Controls.Add(Me.Label16)
        Me.tpFTP.Controls.Add(Me.txtMaxUsers)
        Me.tpFTP.Controls.Add(Me.Label15)
        Me.tpFTP.Controls.Add(Me.txtPort)
        Me.tpFTP.Controls.Add(Me.Label14)
        Me.tpFTP.Controls.Add(Me.txtFTPPassword)
        Me.tpFTP.Controls.Add(Me.txtFTPUsername)
        Me.tpFTP.Controls.Add(Me.Label13)
        Me.tpFTP.Controls.Add(Me.Label12)
        Me.tpFTP.Controls.Add(Me.cmbAllowAnon)
        Me.tpFTP.Controls.Add(Me.Label11)
        Me.tpFTP.Controls.Add(Me.cmbFTPEnable)
        Me.tpFTP.Location = New System.Drawing.Point(4, 25)
        Me.tpFTP.Name = "tpFTP"
        Me.tpFTP.Size = New System.Drawing.Size(504, 211)
        Me.tpFTP.TabIndex = 2
        Me.tpFTP.Text = "FTP"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(232, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 20)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Greeting:"
        '
        'txtGreeting
        '
        Me.txtGreeting.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGreeting.ForeColor = System.Drawing.Color.Red
        Me.txtGreeting.Location = New System.Drawing.Point(328, 40)
        Me.txtGreeting.Name = "txtGreeting"
        Me.txtGreeting.Size = New System.Drawing.Size(104, 24)
        Me.txtGreeting.TabIndex = 17
        Me.txtGreeting.Text = "Welcome to XBOX FTP Server"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(232, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 20)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Max Users:"
        '
        'txtMaxUsers
        '
        Me.txtMaxUsers.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMaxUsers.ForeColor = System.Drawing.Color.Red
        Me.txtMaxUsers.Location = New System.Drawing.Point(328, 8)
        Me.txtMaxUsers.Name = "txtMaxUsers"
        Me.txtMaxUsers.Size = New System.Drawing.Size(104, 24)
        Me.txtMaxUsers.TabIndex = 15
        Me.txtMaxUsers.Text = "2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 136)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 20)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPort.ForeColor = System.Drawing.Color.Red
        Me.txtPort.Location = New System.Drawing.Point(120, 136)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(104, 24)
        Me.txtPort.TabIndex = 13
        Me.txtPort.Text = "21"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 20)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Password:"
        '
        'txtFTPPassword
        '
        Me.txtFTPPassword.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFTPPassword.ForeColor = System.Drawing.Color.Red
        Me.txtFTPPassword.Location = New System.Drawing.Point(120, 104)
        Me.txtFTPPassword.Name = "txtFTPPassword"
        Me.txtFTPPassword.Size = New System.Drawing.Size(104, 24)
        Me.txtFTPPassword.TabIndex = 11
        Me.txtFTPPassword.Text = "xbox"
        '
        'txtFTPUsername
        '
        Me.txtFTPUsername.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFTPUsername.ForeColor = System.Drawing.Color.Red
        Me.txtFTPUsername.Location = New System.Drawing.Point(120, 72)
        Me.txtFTPUsername.Name = "txtFTPUsername"
        Me.txtFTPUsername.Size = New System.Drawing.Size(104, 24)
        Me.txtFTPUsername.TabIndex = 10
        Me.txtFTPUsername.Text = "xbox"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 20)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "User Name:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 20)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Allow Anonymous:"
        '
        'cmbAllowAnon
        '
        Me.cmbAllowAnon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbAllowAnon.ForeColor = System.Drawing.Color.Red
        Me.cmbAllowAnon.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbAllowAnon.Location = New System.Drawing.Point(120, 40)
        Me.cmbAllowAnon.Name = "cmbAllowAnon"
        Me.cmbAllowAnon.Size = New System.Drawing.Size(88, 24)
        Me.cmbAllowAnon.TabIndex = 7
        Me.cmbAllowAnon.Text = "Yes"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 20)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Enabled:"
        '
        'cmbFTPEnable
        '
        Me.cmbFTPEnable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbFTPEnable.ForeColor = System.Drawing.Color.Red
        Me.cmbFTPEnable.Items.AddRange(New Object() {"""Yes""", """No"""})
        Me.cmbFTPEnable.Location = New System.Drawing.Point(120, 8)
        Me.cmbFTPEnable.Name = "cmbFTPEnable"
        Me.cmbFTPEnable.Size = New System.Drawing.Size(88, 24)
        Me.cmbFTPEnable.TabIndex = 5
        Me.cmbFTPEnable.Text = """Yes"""
        '
        'tpPrefrences1
        '
        Me.tpPrefrences1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpPrefrences1.Controls.Add(Me.Label29)
        Me.tpPrefrences1.Controls.Add(Me.txtMusicPath)
        Me.tpPrefrences1.Controls.Add(Me.Label28)
        Me.tpPrefrences1.Controls.Add(Me.cmbRandomSoundTrack)
        Me.tpPrefrences1.Controls.Add(Me.Label27)
        Me.tpPrefrences1.Controls.Add(Me.cmbEnableSoundtrack)
        Me.tpPrefrences1.Controls.Add(Me.Label26)
        Me.tpPrefrences1.Controls.Add(Me.txtMusicVolume)
        Me.tpPrefrences1.Controls.Add(Me.Label25)
        Me.tpPrefrences1.Controls.Add(Me.txtSoundVolume)
        Me.tpPrefrences1.Controls.Add(Me.txtAudioCDLocation)
        Me.tpPrefrences1.Controls.Add(Me.txtDVDLocation)
        Me.tpPrefrences1.Controls.Add(Me.Label24)
        Me.tpPrefrences1.Controls.Add(Me.cmbDataAutoLaunch)
        Me.tpPrefrences1.Controls.Add(Me.Label23)
        Me.tpPrefrences1.Controls.Add(Me.cmbAudioCDAutoLaunch)
        Me.tpPrefrences1.Controls.Add(Me.Label22)
        Me.tpPrefrences1.Controls.Add(Me.cmbDvdAutolaunch)
        Me.tpPrefrences1.Controls.Add(Me.Label21)
        Me.tpPrefrences1.Controls.Add(Me.cmbGamesAutolaunch)
        Me.tpPrefrences1.Location = New System.Drawing.Point(4, 25)
        Me.tpPrefrences1.Name = "tpPrefrences1"
        Me.tpPrefrences1.Size = New System.Drawing.Size(504, 211)
        Me.tpPrefrences1.TabIndex = 4
        Me.tpPrefrences1.Text = "Prefrences1"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(376, 136)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 20)
        Me.Label29.TabIndex = 26
        Me.Label29.Text = "Music Path:"
        '
        'txtMusicPath
        '
        Me.txtMusicPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMusicPath.ForeColor = System.Drawing.Color.Red
        Me.txtMusicPath.Location = New System.Drawing.Point(376, 168)
        Me.txtMusicPath.Name = "txtMusicPath"
        Me.txtMusicPath.Size = New System.Drawing.Size(104, 24)
        Me.txtMusicPath.TabIndex = 25
        Me.txtMusicPath.Text = """F:\Music"""
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(152, 168)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(127, 20)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "Random Soundtrack:"
        '
        'cmbRandomSoundTrack
        '
        Me.cmbRandomSoundTrack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbRandomSoundTrack.ForeColor = System.Drawing.Color.Red
        Me.cmbRandomSoundTrack.Items.AddRange(New Object() {"""True""", """False"""})
        Me.cmbRandomSoundTrack.Location = New System.Drawing.Point(280, 168)
        Me.cmbRandomSoundTrack.Name = "cmbRandomSoundTrack"
        Me.cmbRandomSoundTrack.Size = New System.Drawing.Size(88, 24)
        Me.cmbRandomSoundTrack.TabIndex = 23
        Me.cmbRandomSoundTrack.Text = """True"""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(152, 136)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 20)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "Enable Soundtrack:"
        '
        'cmbEnableSoundtrack
        '
        Me.cmbEnableSoundtrack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbEnableSoundtrack.ForeColor = System.Drawing.Color.Red
        Me.cmbEnableSoundtrack.Items.AddRange(New Object() {"True", "False"})
        Me.cmbEnableSoundtrack.Location = New System.Drawing.Point(280, 136)
        Me.cmbEnableSoundtrack.Name = "cmbEnableSoundtrack"
        Me.cmbEnableSoundtrack.Size = New System.Drawing.Size(88, 24)
        Me.cmbEnableSoundtrack.TabIndex = 21
        Me.cmbEnableSoundtrack.Text = "True"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 168)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 20)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Music Volume:"
        '
        'txtMusicVolume
        '
        Me.txtMusicVolume.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMusicVolume.ForeColor = System.Drawing.Color.Red
        Me.txtMusicVolume.Location = New System.Drawing.Point(104, 168)
        Me.txtMusicVolume.MaxLength = 3
        Me.txtMusicVolume.Name = "txtMusicVolume"
        Me.txtMusicVolume.Size = New System.Drawing.Size(40, 24)
        Me.txtMusicVolume.TabIndex = 19
        Me.txtMusicVolume.Text = "90"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 136)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 20)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Sound Volume:"
        '
        'txtSoundVolume
        '
        Me.txtSoundVolume.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSoundVolume.ForeColor = System.Drawing.Color.Red
        Me.txtSoundVolume.Location = New System.Drawing.Point(104, 136)
        Me.txtSoundVolume.MaxLength = 3
        Me.txtSoundVolume.Name = "txtSoundVolume"
        Me.txtSoundVolume.Size = New System.Drawing.Size(40, 24)
        Me.txtSoundVolume.TabIndex = 17
        Me.txtSoundVolume.Text = "90"
        '
        'txtAudioCDLocation
        '
        Me.txtAudioCDLocation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAudioCDLocation.ForeColor = System.Drawing.Color.Red
        Me.txtAudioCDLocation.Location = New System.Drawing.Point(240, 72)
        Me.txtAudioCDLocation.Name = "txtAudioCDLocation"
        Me.txtAudioCDLocation.Size = New System.Drawing.Size(104, 24)
        Me.txtAudioCDLocation.TabIndex = 16
        Me.txtAudioCDLocation.Text = "C:\xboxdash.xbe"
        '
        'txtDVDLocation
        '
        Me.txtDVDLocation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDVDLocation.ForeColor = System.Drawing.Color.Red
        Me.txtDVDLocation.Location = New System.Drawing.Point(240, 40)
        Me.txtDVDLocation.Name = "txtDVDLocation"
        Me.txtDVDLocation.Size = New System.Drawing.Size(104, 24)
        Me.txtDVDLocation.TabIndex = 15
        Me.txtDVDLocation.Text = "C:\xboxdash.xbe"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 104)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 20)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "Data AutoLaunch:"
        '
        'cmbDataAutoLaunch
        '
        Me.cmbDataAutoLaunch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbDataAutoLaunch.ForeColor = System.Drawing.Color.Red
        Me.cmbDataAutoLaunch.Items.AddRange(New Object() {"""Yes""", """No"""})
        Me.cmbDataAutoLaunch.Location = New System.Drawing.Point(144, 104)
        Me.cmbDataAutoLaunch.Name = "cmbDataAutoLaunch"
        Me.cmbDataAutoLaunch.Size = New System.Drawing.Size(88, 24)
        Me.cmbDataAutoLaunch.TabIndex = 13
        Me.cmbDataAutoLaunch.Text = """Yes"""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(132, 20)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "AudioCD AutoLaunch:"
        '
        'cmbAudioCDAutoLaunch
        '
        Me.cmbAudioCDAutoLaunch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbAudioCDAutoLaunch.ForeColor = System.Drawing.Color.Red
        Me.cmbAudioCDAutoLaunch.Items.AddRange(New Object() {"""Yes""", """No"""})
        Me.cmbAudioCDAutoLaunch.Location = New System.Drawing.Point(144, 72)
        Me.cmbAudioCDAutoLaunch.Name = "cmbAudioCDAutoLaunch"
        Me.cmbAudioCDAutoLaunch.Size = New System.Drawing.Size(88, 24)
        Me.cmbAudioCDAutoLaunch.TabIndex = 11
        Me.cmbAudioCDAutoLaunch.Text = """Yes"""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(109, 20)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "DVD AutoLaunch:"
        '
        'cmbDvdAutolaunch
        '
        Me.cmbDvdAutolaunch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbDvdAutolaunch.ForeColor = System.Drawing.Color.Red
        Me.cmbDvdAutolaunch.Items.AddRange(New Object() {"""Yes""", """No"""})
        Me.cmbDvdAutolaunch.Location = New System.Drawing.Point(144, 40)
        Me.cmbDvdAutolaunch.Name = "cmbDvdAutolaunch"
        Me.cmbDvdAutolaunch.Size = New System.Drawing.Size(88, 24)
        Me.cmbDvdAutolaunch.TabIndex = 9
        Me.cmbDvdAutolaunch.Text = """Yes"""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 20)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Games Autolaunch:"
        '
        'cmbGamesAutolaunch
        '
        Me.cmbGamesAutolaunch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbGamesAutolaunch.ForeColor = System.Drawing.Color.Red
        Me.cmbGamesAutolaunch.Items.AddRange(New Object() {"""Yes""", """No"""})
        Me.cmbGamesAutolaunch.Location = New System.Drawing.Point(144, 8)
        Me.cmbGamesAutolaunch.Name = "cmbGamesAutolaunch"
        Me.cmbGamesAutolaunch.Size = New System.Drawing.Size(88, 24)
        Me.cmbGamesAutolaunch.TabIndex = 7
        Me.cmbGamesAutolaunch.Text = """Yes"""
        '
        'tpPrefrences2
        '
        Me.tpPrefrences2.Controls.Add(Me.Label39)
        Me.tpPrefrences2.Controls.Add(Me.txtScreensaverText)
        Me.tpPrefrences2.Controls.Add(Me.Label38)
        Me.tpPrefrences2.Controls.Add(Me.txtScreenSaverType)
        Me.tpPrefrences2.Controls.Add(Me.Label37)
        Me.tpPrefrences2.Controls.Add(Me.txtScreensaverWait)
        Me.tpPrefrences2.Controls.Add(Me.Label36)
        Me.tpPrefrences2.Controls.Add(Me.cmbEnableDriveG)
        Me.tpPrefrences2.Controls.Add(Me.Label35)
        Me.tpPrefrences2.Controls.Add(Me.cmbEnableDriveF)
        Me.tpPrefrences2.Controls.Add(Me.Label34)
        Me.tpPrefrences2.Controls.Add(Me.txtAutoTurnOff)
        Me.tpPrefrences2.Controls.Add(Me.Label33)
        Me.tpPrefrences2.Controls.Add(Me.txtFanSpeed)
        Me.tpPrefrences2.Controls.Add(Me.txtSkinsPath)
        Me.tpPrefrences2.Controls.Add(Me.Label32)
        Me.tpPrefrences2.Controls.Add(Me.txtSMTPAddress)
        Me.tpPrefrences2.Controls.Add(Me.Label31)
        Me.tpPrefrences2.Controls.Add(Me.cmbSMTPSynchro)
        Me.tpPrefrences2.Controls.Add(Me.Label30)
        Me.tpPrefrences2.Controls.Add(Me.cmbUseFahrenheit)
        Me.tpPrefrences2.Location = New System.Drawing.Point(4, 25)
        Me.tpPrefrences2.Name = "tpPrefrences2"
        Me.tpPrefrences2.Size = New System.Drawing.Size(504, 211)
        Me.tpPrefrences2.TabIndex = 6
        Me.tpPrefrences2.Text = "Prefrences2"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(232, 136)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(119, 20)
        Me.Label39.TabIndex = 43
        Me.Label39.Text = "ScreenSaver Text:"
        '
        'txtScreensaverText
        '
        Me.txtScreensaverText.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtScreensaverText.ForeColor = System.Drawing.Color.Red
        Me.txtScreensaverText.Location = New System.Drawing.Point(360, 136)
        Me.txtScreensaverText.Name = "txtScreensaverText"
        Me.txtScreensaverText.Size = New System.Drawing.Size(104, 24)
        Me.txtScreensaverText.TabIndex = 42
        Me.txtScreensaverText.Text = "My Xbox RuLeZ"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(232, 104)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 20)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = "ScreenSaver Type:"
        '
        'txtScreenSaverType
        '
        Me.txtScreenSaverType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtScreenSaverType.ForeColor = System.Drawing.Color.Red
        Me.txtScreenSaverType.Location = New System.Drawing.Point(360, 104)
        Me.txtScreenSaverType.Name = "txtScreenSaverType"
        Me.txtScreenSaverType.Size = New System.Drawing.Size(104, 24)
        Me.txtScreenSaverType.TabIndex = 40
        Me.txtScreenSaverType.Text = """1"""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(232, 72)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 20)
        Me.Label37.TabIndex = 39
        Me.Label37.Text = "ScreenSaver Wait:"
        '
        'txtScreensaverWait
        '
        Me.txtScreensaverWait.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtScreensaverWait.ForeColor = System.Drawing.Color.Red
        Me.txtScreensaverWait.Location = New System.Drawing.Point(360, 72)
        Me.txtScreensaverWait.Name = "txtScreensaverWait"
        Me.txtScreensaverWait.Size = New System.Drawing.Size(104, 24)
        Me.txtScreensaverWait.TabIndex = 38
        Me.txtScreensaverWait.Text = """60"""
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(232, 168)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(99, 20)
        Me.Label36.TabIndex = 37
        Me.Label36.Text = "Enable Drive G:"
        '
        'cmbEnableDriveG
        '
        Me.cmbEnableDriveG.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbEnableDriveG.ForeColor = System.Drawing.Color.Red
        Me.cmbEnableDriveG.Items.AddRange(New Object() {"True", "False"})
        Me.cmbEnableDriveG.Location = New System.Drawing.Point(360, 168)
        Me.cmbEnableDriveG.Name = "cmbEnableDriveG"
        Me.cmbEnableDriveG.Size = New System.Drawing.Size(104, 24)
        Me.cmbEnableDriveG.TabIndex = 36
        Me.cmbEnableDriveG.Text = "False"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 168)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(98, 20)
        Me.Label35.TabIndex = 35
        Me.Label35.Text = "Enable Drive F:"
        '
        'cmbEnableDriveF
        '
        Me.cmbEnableDriveF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbEnableDriveF.ForeColor = System.Drawing.Color.Red
        Me.cmbEnableDriveF.Items.AddRange(New Object() {"True", "False"})
        Me.cmbEnableDriveF.Location = New System.Drawing.Point(136, 168)
        Me.cmbEnableDriveF.Name = "cmbEnableDriveF"
        Me.cmbEnableDriveF.Size = New System.Drawing.Size(88, 24)
        Me.cmbEnableDriveF.TabIndex = 34
        Me.cmbEnableDriveF.Text = "True"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 136)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 20)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "Auto Turnoff:"
        '
        'txtAutoTurnOff
        '
        Me.txtAutoTurnOff.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAutoTurnOff.ForeColor = System.Drawing.Color.Red
        Me.txtAutoTurnOff.Location = New System.Drawing.Point(136, 136)
        Me.txtAutoTurnOff.Name = "txtAutoTurnOff"
        Me.txtAutoTurnOff.Size = New System.Drawing.Size(88, 24)
        Me.txtAutoTurnOff.TabIndex = 32
        Me.txtAutoTurnOff.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 20)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "Fan Speed:"
        '
        'txtFanSpeed
        '
        Me.txtFanSpeed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFanSpeed.ForeColor = System.Drawing.Color.Red
        Me.txtFanSpeed.Location = New System.Drawing.Point(136, 104)
        Me.txtFanSpeed.Name = "txtFanSpeed"
        Me.txtFanSpeed.Size = New System.Drawing.Size(88, 24)
        Me.txtFanSpeed.TabIndex = 30
        Me.txtFanSpeed.Text = "1"
        '
        'txtSkinsPath
        '
        Me.txtSkinsPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSkinsPath.ForeColor = System.Drawing.Color.Red
        Me.txtSkinsPath.Location = New System.Drawing.Point(136, 72)
        Me.txtSkinsPath.Name = "txtSkinsPath"
        Me.txtSkinsPath.Size = New System.Drawing.Size(88, 24)
        Me.txtSkinsPath.TabIndex = 29
        Me.txtSkinsPath.Text = """skins\"""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(73, 20)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "Skins Path:"
        '
        'txtSMTPAddress
        '
        Me.txtSMTPAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSMTPAddress.ForeColor = System.Drawing.Color.Red
        Me.txtSMTPAddress.Location = New System.Drawing.Point(232, 40)
        Me.txtSMTPAddress.MaxLength = 15
        Me.txtSMTPAddress.Name = "txtSMTPAddress"
        Me.txtSMTPAddress.Size = New System.Drawing.Size(104, 24)
        Me.txtSMTPAddress.TabIndex = 27
        Me.txtSMTPAddress.Text = "192.168.1.1"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 40)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(121, 20)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "SMTP Synchronize:"
        '
        'cmbSMTPSynchro
        '
        Me.cmbSMTPSynchro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbSMTPSynchro.ForeColor = System.Drawing.Color.Red
        Me.cmbSMTPSynchro.Items.AddRange(New Object() {"""Yes""", """No"""})
        Me.cmbSMTPSynchro.Location = New System.Drawing.Point(136, 40)
        Me.cmbSMTPSynchro.Name = "cmbSMTPSynchro"
        Me.cmbSMTPSynchro.Size = New System.Drawing.Size(88, 24)
        Me.cmbSMTPSynchro.TabIndex = 25
        Me.cmbSMTPSynchro.Text = """No"""
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(101, 20)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Use Fahrenheit:"
        '
        'cmbUseFahrenheit
        '
        Me.cmbUseFahrenheit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbUseFahrenheit.ForeColor = System.Drawing.Color.Red
        Me.cmbUseFahrenheit.Items.AddRange(New Object() {"True", "False"})
        Me.cmbUseFahrenheit.Location = New System.Drawing.Point(136, 8)
        Me.cmbUseFahrenheit.Name = "cmbUseFahrenheit"
        Me.cmbUseFahrenheit.Size = New System.Drawing.Size(88, 24)
        Me.cmbUseFahrenheit.TabIndex = 23
        Me.cmbUseFahrenheit.Text = "False"
        '
        'tpMenu
        '
        Me.tpMenu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpMenu.Controls.Add(Me.rtfMenu)
        Me.tpMenu.Location = New System.Drawing.Point(4, 25)
        Me.tpMenu.Name = "tpMenu"
        Me.tpMenu.Size = New System.Drawing.Size(504, 211)
        Me.tpMenu.TabIndex = 5
        Me.tpMenu.Text = "Menu"
        '
        'rtfMenu
        '
        Me.rtfMenu.ForeColor = System.Drawing.Color.Red
        Me.rtfMenu.Location = New System.Drawing.Point(8, 8)
        Me.rtfMenu.Name = "rtfMenu"
        Me.rtfMenu.Size = New System.Drawing.Size(488, 192)
        Me.rtfMenu.TabIndex = 0
        Me.rtfMenu.Text = "<Menu>" & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""LaunchDVD"" Passwo" & _
            "rd="""">Launch DVD</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<List Text=""Games"" Sort=""On"" Au" & _
            "to=""On"">" & Global.Microsoft.VisualBasic.ChrW(10) & "<Path>E:\Games</Path> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Path>F:\Ga" & _
            "mes</Path> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Path>E:\HDDLoader</Path> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Path>F:\HDDLoa" & _
            "der</Path> " & Global.Microsoft.VisualBasic.ChrW(10) & "</List>" & Global.Microsoft.VisualBasic.ChrW(10) & "<List Text=""Applications"" Sort=""On"" Auto" & _
            "=""On"">" & Global.Microsoft.VisualBasic.ChrW(10) & "<Path>E:\Apps</Path> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Path>F:\Apps</Path> " & Global.Microsoft.VisualBasic.ChrW(10) & "<List T" & _
            "ext=""Dashboards"" Sort=""On"" Auto=""On"">" & Global.Microsoft.VisualBasic.ChrW(10) & "<Path>C:\</Path> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""C:\xbo" & _
            "xdash.xbe"">MS Dashboard</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""C:\evox.xbe"">Evolution X</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "</List>" & Global.Microsoft.VisualBasic.ChrW(10) & "</List>" & Global.Microsoft.VisualBasic.ChrW(10) & "<List Text" & _
            "=""System"" Sort=""On"" Auto=""On"" Password="""">" & Global.Microsoft.VisualBasic.ChrW(10) & "<Sort>Off</Sort> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""Se" & _
            "ttings"" Password="""">Settings</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<List Text=""Misc"" Sort=""Off"" Auto=""On"">" & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""FT" & _
            "PStop"">Stop FTP</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""FTPStart"">Start FTP</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""FTPReset"">Res" & _
            "et FTP</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""NETReset"">Restart Network</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""TrayClose"">Close DV" & _
            "D Tray</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""TrayOpen"">Open DVD Tray</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "</List>" & Global.Microsoft.VisualBasic.ChrW(10) & "<L" & _
            "ist Text=""Format Menu"" Sort=""Off"" Auto=""On"" Password=""Xbox"">" & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""Format"" Arg1=""F"" Pass" & _
            "word="""">Format F Drive</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""Format"" Arg1=""G"" Password="""">Format G Drive</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""Format""" & _
            " Arg1=""X"" Password="""">Format X Drive</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""Format"" Arg1=""Y"" Password="""">Format Y Drive</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Ac" & _
            "tion=""Format"" Arg1=""Z"" Password="""">Format Z Drive</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "</List>" & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""Skins"">Skins</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "</List>" & Global.Microsoft.VisualBasic.ChrW(10) & "<Ite" & _
            "m Action=""FileManager"" Password="""">File Explorer</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Action=""Restart"" Password="""">Reboot</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "<Item Actio" & _
            "n=""Shutdown"" Password="""">Shutdown</Item> " & Global.Microsoft.VisualBasic.ChrW(10) & "</Menu>"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Lime
        Me.btnSave.ForeColor = System.Drawing.Color.Red
        Me.btnSave.Location = New System.Drawing.Point(48, 176)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 24)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "Save"
        '
        'frmConfigMaker
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(698, 245)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.imgLogo)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmConfigMaker"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UX TB: Config.Xml Creator"
        Me.TabControl1.ResumeLayout(False)
        Me.tpMain.ResumeLayout(False)
        Me.tpNewsfeed.ResumeLayout(False)
        Me.tpNetwork.ResumeLayout(False)
        Me.tpFTP.ResumeLayout(False)
        Me.tpPrefrences1.ResumeLayout(False)
        Me.tpPrefrences2.ResumeLayout(False)
        Me.tpMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpMain As System.Windows.Forms.TabPage
    Friend WithEvents tpNetwork As System.Windows.Forms.TabPage
    Friend WithEvents tpFTP As System.Windows.Forms.TabPage
    Friend WithEvents tpNewsfeed As System.Windows.Forms.TabPage
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tpMenu As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMsDash As System.Windows.Forms.TextBox
    Friend WithEvents txtBootPass As System.Windows.Forms.TextBox
    Friend WithEvents txtBootPassMaxTries As System.Windows.Forms.TextBox
    Friend WithEvents cmbNetEnable As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNetType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSubnet As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGateway As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDNS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDNS2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbAllowAnon As System.Windows.Forms.ComboBox
    Friend WithEvents txtFTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbNewsfeedEnable As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tpPrefrences1 As System.Windows.Forms.TabPage
    Friend WithEvents tpPrefrences2 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents rtfMenu As System.Windows.Forms.RichTextBox
    Friend WithEvents txtNewsfeedInterval As System.Windows.Forms.TextBox
    Friend WithEvents lstNFUrls As System.Windows.Forms.ListBox
    Friend WithEvents cmbFTPEnable As System.Windows.Forms.ComboBox
    Friend WithEvents txtSkinsPath As System.Windows.Forms.TextBox
    Friend WithEvents txtScreensaverWait As System.Windows.Forms.TextBox
    Friend WithEvents txtScreenSaverType As System.Windows.Forms.TextBox
    Friend WithEvents cmbGamesAutolaunch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDvdAutolaunch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAudioCDAutoLaunch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDataAutoLaunch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSMTPSynchro As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRandomSoundTrack As System.Windows.Forms.ComboBox
    Friend WithEvents txtMusicPath As System.Windows.Forms.TextBox
    Friend WithEvents txtGreeting As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxUsers As System.Windows.Forms.TextBox
    Friend WithEvents txtFTPUsername As System.Windows.Forms.TextBox
    Friend WithEvents txtDVDLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtAudioCDLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtMusicVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtSoundVolume As System.Windows.Forms.TextBox
    Friend WithEvents cmbEnableSoundtrack As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUseFahrenheit As System.Windows.Forms.ComboBox
    Friend WithEvents txtSMTPAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFanSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtScreensaverText As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoTurnOff As System.Windows.Forms.TextBox
    Friend WithEvents cmbEnableDriveG As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEnableDriveF As System.Windows.Forms.ComboBox
End Class
