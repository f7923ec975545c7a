Partial Class frmSkinStudio
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container

        Me.txtText = New System.Windows.Forms.TextBox

        Me.txtPosY = New System.Windows.Forms.TextBox

        Me.txtPosX = New System.Windows.Forms.TextBox

        Me.lstItems = New System.Windows.Forms.ListBox

        Me.cdSkin = New System.Windows.Forms.ColorDialog

        Me.btnColor = New System.Windows.Forms.Button

        Me.txtHex = New System.Windows.Forms.TextBox

        Me.btnBGImage = New System.Windows.Forms.Button

        Me.ofdSkin = New System.Windows.Forms.OpenFileDialog

        Me.btnAdd = New System.Windows.Forms.Button

        Me.cmbAlign = New System.Windows.Forms.ComboBox

        Me.lblText = New System.Windows.Forms.Label

        Me.lblJust = New System.Windows.Forms.Label

        Me.lblPos = New System.Windows.Forms.Label

        Me.btnLoading = New System.Windows.Forms.Button

        Me.btnDelete = New System.Windows.Forms.Button

        Me.btnATextColor = New System.Windows.Forms.Button

        Me.lblcurPos1 = New System.Windows.Forms.Label

        Me.lblMenPos2 = New System.Windows.Forms.Label

        Me.lblMenSize2 = New System.Windows.Forms.Label

        Me.btnMenPos = New System.Windows.Forms.Button

        Me.lblMnuSizePos = New System.Windows.Forms.Label

        Me.btnTextColor = New System.Windows.Forms.Button

        Me.lstStrings1 = New System.Windows.Forms.ListBox

        Me.lstStrings2 = New System.Windows.Forms.ListBox

        Me.lblVidSize1 = New System.Windows.Forms.Label

        Me.lblVidPos1 = New System.Windows.Forms.Label

        Me.btnVidPos = New System.Windows.Forms.Button

        Me.lblVidPos = New System.Windows.Forms.Label

        Me.lblCurPos2 = New System.Windows.Forms.Label

        Me.btnFileM = New System.Windows.Forms.Button

        Me.lblSName = New System.Windows.Forms.Label

        Me.lblVersion = New System.Windows.Forms.Label

        Me.lblAuthor = New System.Windows.Forms.Label

        Me.txtSName = New System.Windows.Forms.TextBox

        Me.txtVersion = New System.Windows.Forms.TextBox

        Me.txtAuthor = New System.Windows.Forms.TextBox

        Me.btnMake = New System.Windows.Forms.Button

        Me.lbliconsize1 = New System.Windows.Forms.Label

        Me.btnIconPos = New System.Windows.Forms.Button

        Me.lbliconpos = New System.Windows.Forms.Label

        Me.lblcurpos3 = New System.Windows.Forms.Label

        Me.lbliconpos1 = New System.Windows.Forms.Label

        Me.tcMain = New System.Windows.Forms.TabControl

        Me.tpMain = New System.Windows.Forms.TabPage

        Me.lblFontsSubtitle = New System.Windows.Forms.Label

        Me.btnMenFont = New System.Windows.Forms.Button

        Me.btnNfoFont = New System.Windows.Forms.Button

        Me.txtMenFont = New System.Windows.Forms.TextBox

        Me.txtNfoFont = New System.Windows.Forms.TextBox

        Me.lblFonts = New System.Windows.Forms.Label

        Me.chkBGAudio = New System.Windows.Forms.CheckBox

        Me.chkOrb = New System.Windows.Forms.CheckBox

        Me.chkLs = New System.Windows.Forms.CheckBox

        Me.chkGlobe = New System.Windows.Forms.CheckBox

        Me.tpPreviewNIcon = New System.Windows.Forms.TabPage

        Me.chkVidAudio = New System.Windows.Forms.CheckBox

        Me.lblPreviewOptions = New System.Windows.Forms.Label

        Me.lblIcon = New System.Windows.Forms.Label

        Me.tpText = New System.Windows.Forms.TabPage

        Me.txtColor = New System.Windows.Forms.TextBox

        Me.tpMenu = New System.Windows.Forms.TabPage

        Me.chkArrows = New System.Windows.Forms.CheckBox

        Me.chkrotate = New System.Windows.Forms.CheckBox

        Me.chkIcon = New System.Windows.Forms.CheckBox

        Me.chkSmooth = New System.Windows.Forms.CheckBox

        Me.tpImages = New System.Windows.Forms.TabPage

        Me.btnImgPos = New System.Windows.Forms.Button

        Me.lblImgpos = New System.Windows.Forms.Label

        Me.lblImgO = New System.Windows.Forms.Label

        Me.txtImgO = New System.Windows.Forms.TextBox

        Me.btnImgAdd = New System.Windows.Forms.Button

        Me.lstImg = New System.Windows.Forms.ListBox

        Me.btnImg = New System.Windows.Forms.Button

        Me.txtImg = New System.Windows.Forms.TextBox

        Me.lblImgSizePos = New System.Windows.Forms.Label

        Me.lblimg = New System.Windows.Forms.Label

        Me.lblHW = New System.Windows.Forms.Label

        Me.txtH = New System.Windows.Forms.TextBox

        Me.txtW = New System.Windows.Forms.TextBox

        Me.btnExit = New System.Windows.Forms.Button

        Me.btnLoad = New System.Windows.Forms.Button

        Me.btnDockUp = New System.Windows.Forms.Button

        Me.btnDockLeft = New System.Windows.Forms.Button

        Me.tmrDockUp = New System.Windows.Forms.Timer(Me.components)

        Me.tmrDockLeft = New System.Windows.Forms.Timer(Me.components)

        Me.Label1 = New System.Windows.Forms.Label

        Me.btnNoDock = New System.Windows.Forms.Button

        Me.tcMain.SuspendLayout()
        Me.tpMain.SuspendLayout()
        Me.tpPreviewNIcon.SuspendLayout()
        Me.tpText.SuspendLayout()
        Me.tpMenu.SuspendLayout()
        Me.tpImages.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtText
        '
        Me.txtText.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtText.ForeColor = System.Drawing.Color.Red
        Me.txtText.Location = New System.Drawing.Point(88, 136)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(272, 24)
        Me.txtText.TabIndex = 1
        Me.txtText.Text = ""
        '
        'txtPosY
        '
        Me.txtPosY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPosY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPosY.ForeColor = System.Drawing.Color.Red
        Me.txtPosY.Location = New System.Drawing.Point(88, 328)
        Me.txtPosY.MaxLength = 3
        Me.txtPosY.Name = "txtPosY"
        Me.txtPosY.Size = New System.Drawing.Size(40, 24)
        Me.txtPosY.TabIndex = 2
        Me.txtPosY.Text = ""
        '
        'txtPosX
        '
        Me.txtPosX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPosX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPosX.ForeColor = System.Drawing.Color.Red
        Me.txtPosX.Location = New System.Drawing.Point(48, 328)
        Me.txtPosX.MaxLength = 3
        Me.txtPosX.Name = "txtPosX"
        Me.txtPosX.Size = New System.Drawing.Size(40, 24)
        Me.txtPosX.TabIndex = 3
        Me.txtPosX.Text = ""
        '
        'lstItems
        '
        Me.lstItems.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstItems.ForeColor = System.Drawing.Color.Red
        Me.lstItems.HorizontalScrollbar = True
        Me.lstItems.ItemHeight = 16
        Me.lstItems.Location = New System.Drawing.Point(8, 216)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(360, 52)
        Me.lstItems.TabIndex = 4
        '
        'cdSkin
        '
        Me.cdSkin.AnyColor = True
        Me.cdSkin.FullOpen = True
        Me.cdSkin.SolidColorOnly = True
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.Lime
        Me.btnColor.Location = New System.Drawing.Point(208, 160)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(80, 24)
        Me.btnColor.TabIndex = 5
        Me.btnColor.Text = "Pick Color"
        '
        'txtHex
        '
        Me.txtHex.Location = New System.Drawing.Point(296, 160)
        Me.txtHex.Name = "txtHex"
        Me.txtHex.ReadOnly = True
        Me.txtHex.Size = New System.Drawing.Size(64, 24)
        Me.txtHex.TabIndex = 6
        Me.txtHex.Text = ""
        Me.txtHex.Visible = False
        '
        'btnBGImage
        '
        Me.btnBGImage.BackColor = System.Drawing.Color.Lime
        Me.btnBGImage.Location = New System.Drawing.Point(16, 96)
        Me.btnBGImage.Name = "btnBGImage"
        Me.btnBGImage.Size = New System.Drawing.Size(88, 24)
        Me.btnBGImage.TabIndex = 7
        Me.btnBGImage.Text = "BG Image"
        '
        'ofdSkin
        '
        Me.ofdSkin.AddExtension = False
        Me.ofdSkin.Title = "Pick Background Image"
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Lime
        Me.btnAdd.Location = New System.Drawing.Point(8, 184)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 23)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Text = "Add Item"
        '
        'cmbAlign
        '
        Me.cmbAlign.AllowDrop = True
        Me.cmbAlign.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbAlign.ForeColor = System.Drawing.Color.Red
        Me.cmbAlign.Items.AddRange(New Object() {"Left", "Center", "Right"})
        Me.cmbAlign.Location = New System.Drawing.Point(88, 160)
        Me.cmbAlign.Name = "cmbAlign"
        Me.cmbAlign.Size = New System.Drawing.Size(112, 24)
        Me.cmbAlign.TabIndex = 10
        Me.cmbAlign.Text = "Left"
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Location = New System.Drawing.Point(8, 136)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(81, 20)
        Me.lblText.TabIndex = 11
        Me.lblText.Text = "Text String:"
        '
        'lblJust
        '
        Me.lblJust.AutoSize = True
        Me.lblJust.Location = New System.Drawing.Point(8, 160)
        Me.lblJust.Name = "lblJust"
        Me.lblJust.Size = New System.Drawing.Size(85, 20)
        Me.lblJust.TabIndex = 12
        Me.lblJust.Text = "Justification:"
        '
        'lblPos
        '
        Me.lblPos.AutoSize = True
        Me.lblPos.Location = New System.Drawing.Point(16, 328)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(34, 20)
        Me.lblPos.TabIndex = 13
        Me.lblPos.Text = "Pos: "
        '
        'btnLoading
        '
        Me.btnLoading.BackColor = System.Drawing.Color.Lime
        Me.btnLoading.Location = New System.Drawing.Point(112, 96)
        Me.btnLoading.Name = "btnLoading"
        Me.btnLoading.Size = New System.Drawing.Size(104, 24)
        Me.btnLoading.TabIndex = 14
        Me.btnLoading.Text = "Loading Image"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Lime
        Me.btnDelete.Location = New System.Drawing.Point(88, 184)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(88, 24)
        Me.btnDelete.TabIndex = 15
        Me.btnDelete.Text = "Delete Item"
        '
        'btnATextColor
        '
        Me.btnATextColor.BackColor = System.Drawing.Color.Lime
        Me.btnATextColor.Location = New System.Drawing.Point(16, 176)
        Me.btnATextColor.Name = "btnATextColor"
        Me.btnATextColor.Size = New System.Drawing.Size(112, 23)
        Me.btnATextColor.TabIndex = 31
        Me.btnATextColor.Text = "Active Text Color"
        '
        'lblcurPos1
        '
        Me.lblcurPos1.AutoSize = True
        Me.lblcurPos1.Location = New System.Drawing.Point(16, 48)
        Me.lblcurPos1.Name = "lblcurPos1"
        Me.lblcurPos1.Size = New System.Drawing.Size(69, 20)
        Me.lblcurPos1.TabIndex = 30
        Me.lblcurPos1.Text = "X: 0  Y: 0"
        '
        'lblMenPos2
        '
        Me.lblMenPos2.Location = New System.Drawing.Point(176, 112)
        Me.lblMenPos2.Name = "lblMenPos2"
        Me.lblMenPos2.Size = New System.Drawing.Size(168, 24)
        Me.lblMenPos2.TabIndex = 29
        Me.lblMenPos2.Text = "Position:"
        '
        'lblMenSize2
        '
        Me.lblMenSize2.Location = New System.Drawing.Point(16, 112)
        Me.lblMenSize2.Name = "lblMenSize2"
        Me.lblMenSize2.Size = New System.Drawing.Size(152, 24)
        Me.lblMenSize2.TabIndex = 28
        Me.lblMenSize2.Text = "Size:"
        '
        'btnMenPos
        '
        Me.btnMenPos.BackColor = System.Drawing.Color.Lime
        Me.btnMenPos.Location = New System.Drawing.Point(320, 80)
        Me.btnMenPos.Name = "btnMenPos"
        Me.btnMenPos.Size = New System.Drawing.Size(48, 24)
        Me.btnMenPos.TabIndex = 26
        Me.btnMenPos.Text = "OK"
        '
        'lblMnuSizePos
        '
        Me.lblMnuSizePos.AutoSize = True
        Me.lblMnuSizePos.Location = New System.Drawing.Point(16, 80)
        Me.lblMnuSizePos.Name = "lblMnuSizePos"
        Me.lblMnuSizePos.Size = New System.Drawing.Size(308, 20)
        Me.lblMnuSizePos.TabIndex = 25
        Me.lblMnuSizePos.Text = "Set menu Size and position from current selection"
        '
        'btnTextColor
        '
        Me.btnTextColor.BackColor = System.Drawing.Color.Lime
        Me.btnTextColor.Location = New System.Drawing.Point(16, 144)
        Me.btnTextColor.Name = "btnTextColor"
        Me.btnTextColor.Size = New System.Drawing.Size(112, 23)
        Me.btnTextColor.TabIndex = 21
        Me.btnTextColor.Text = "Text Color"
        '
        'lstStrings1
        '
        Me.lstStrings1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstStrings1.ForeColor = System.Drawing.Color.Red
        Me.lstStrings1.ItemHeight = 16
        Me.lstStrings1.Items.AddRange(New Object() {"DvdTitle", "C_Free", "C_Total", "E_Free", "E_Total", "F_Free", "F_Total", "G_Free", "G_Total", "C_FreeMB", "C_TotalMB", "E_FreeMB", "E_TotalMB", "F_FreeMB", "F_TotalMB", "G_FreeMB", "G_TotalMB", "Time", "Date", "DateTime", "NickName", "CPUTemp", "MBTemp", "CPUTempC", "CPUTempF", "MBTempC", "MBTempF", ""})
        Me.lstStrings1.Location = New System.Drawing.Point(8, 8)
        Me.lstStrings1.Name = "lstStrings1"
        Me.lstStrings1.Size = New System.Drawing.Size(176, 116)
        Me.lstStrings1.TabIndex = 21
        '
        'lstStrings2
        '
        Me.lstStrings2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstStrings2.ForeColor = System.Drawing.Color.Red
        Me.lstStrings2.ItemHeight = 16
        Me.lstStrings2.Items.AddRange(New Object() {"SongName", "SoundTrack", "SongTime", "Tray", "DVDType", "VideoMode", "IP", "Subnet", "Gateway", "DNS1", "DNS2", "AppVersion", "MAC", "SkinVersion", "SkinAuthor", "Version", "HDDKey", "SerialNum", "NumClient", "ChipID", "NewsFeed", "NewsSource", "LaunchMode", "FanSpeed", "Thread"})
        Me.lstStrings2.Location = New System.Drawing.Point(184, 8)
        Me.lstStrings2.Name = "lstStrings2"
        Me.lstStrings2.Size = New System.Drawing.Size(176, 116)
        Me.lstStrings2.TabIndex = 22
        '
        'lblVidSize1
        '
        Me.lblVidSize1.Location = New System.Drawing.Point(144, 120)
        Me.lblVidSize1.Name = "lblVidSize1"
        Me.lblVidSize1.Size = New System.Drawing.Size(168, 24)
        Me.lblVidSize1.TabIndex = 37
        Me.lblVidSize1.Text = "Size:"
        '
        'lblVidPos1
        '
        Me.lblVidPos1.Location = New System.Drawing.Point(16, 120)
        Me.lblVidPos1.Name = "lblVidPos1"
        Me.lblVidPos1.Size = New System.Drawing.Size(168, 24)
        Me.lblVidPos1.TabIndex = 36
        Me.lblVidPos1.Text = "Position:"
        '
        'btnVidPos
        '
        Me.btnVidPos.BackColor = System.Drawing.Color.Lime
        Me.btnVidPos.Location = New System.Drawing.Point(176, 64)
        Me.btnVidPos.Name = "btnVidPos"
        Me.btnVidPos.Size = New System.Drawing.Size(48, 24)
        Me.btnVidPos.TabIndex = 34
        Me.btnVidPos.Text = "OK"
        '
        'lblVidPos
        '
        Me.lblVidPos.AutoSize = True
        Me.lblVidPos.Location = New System.Drawing.Point(16, 64)
        Me.lblVidPos.Name = "lblVidPos"
        Me.lblVidPos.Size = New System.Drawing.Size(166, 20)
        Me.lblVidPos.TabIndex = 32
        Me.lblVidPos.Text = "Set video position and size"
        '
        'lblCurPos2
        '
        Me.lblCurPos2.AutoSize = True
        Me.lblCurPos2.Location = New System.Drawing.Point(16, 48)
        Me.lblCurPos2.Name = "lblCurPos2"
        Me.lblCurPos2.Size = New System.Drawing.Size(69, 20)
        Me.lblCurPos2.TabIndex = 31
        Me.lblCurPos2.Text = "X: 0  Y: 0"
        '
        'btnFileM
        '
        Me.btnFileM.BackColor = System.Drawing.Color.Lime
        Me.btnFileM.Location = New System.Drawing.Point(224, 96)
        Me.btnFileM.Name = "btnFileM"
        Me.btnFileM.Size = New System.Drawing.Size(136, 24)
        Me.btnFileM.TabIndex = 24
        Me.btnFileM.Text = "File Manager Image"
        '
        'lblSName
        '
        Me.lblSName.AutoSize = True
        Me.lblSName.Location = New System.Drawing.Point(16, 16)
        Me.lblSName.Name = "lblSName"
        Me.lblSName.Size = New System.Drawing.Size(74, 20)
        Me.lblSName.TabIndex = 25
        Me.lblSName.Text = "Skin Name:"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(16, 40)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(89, 20)
        Me.lblVersion.TabIndex = 26
        Me.lblVersion.Text = "Skin Version: "
        '
        'lblAuthor
        '
        Me.lblAuthor.AutoSize = True
        Me.lblAuthor.Location = New System.Drawing.Point(16, 64)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(90, 20)
        Me.lblAuthor.TabIndex = 27
        Me.lblAuthor.Text = "Author Name:"
        '
        'txtSName
        '
        Me.txtSName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSName.ForeColor = System.Drawing.Color.Red
        Me.txtSName.Location = New System.Drawing.Point(120, 16)
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(224, 24)
        Me.txtSName.TabIndex = 28
        Me.txtSName.Text = "UX TB Skin"
        '
        'txtVersion
        '
        Me.txtVersion.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVersion.ForeColor = System.Drawing.Color.Red
        Me.txtVersion.Location = New System.Drawing.Point(120, 40)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Size = New System.Drawing.Size(224, 24)
        Me.txtVersion.TabIndex = 29
        Me.txtVersion.Text = "1.0"
        '
        'txtAuthor
        '
        Me.txtAuthor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAuthor.ForeColor = System.Drawing.Color.Red
        Me.txtAuthor.Location = New System.Drawing.Point(120, 64)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(224, 24)
        Me.txtAuthor.TabIndex = 30
        Me.txtAuthor.Text = "UX TB Creators"
        '
        'btnMake
        '
        Me.btnMake.BackColor = System.Drawing.Color.Lime
        Me.btnMake.Location = New System.Drawing.Point(208, 360)
        Me.btnMake.Name = "btnMake"
        Me.btnMake.Size = New System.Drawing.Size(80, 24)
        Me.btnMake.TabIndex = 31
        Me.btnMake.Text = "Make Skin"
        '
        'lbliconsize1
        '
        Me.lbliconsize1.Location = New System.Drawing.Point(144, 240)
        Me.lbliconsize1.Name = "lbliconsize1"
        Me.lbliconsize1.Size = New System.Drawing.Size(168, 16)
        Me.lbliconsize1.TabIndex = 37
        Me.lbliconsize1.Text = "Size:"
        '
        'btnIconPos
        '
        Me.btnIconPos.BackColor = System.Drawing.Color.Lime
        Me.btnIconPos.Location = New System.Drawing.Point(176, 200)
        Me.btnIconPos.Name = "btnIconPos"
        Me.btnIconPos.Size = New System.Drawing.Size(48, 24)
        Me.btnIconPos.TabIndex = 34
        Me.btnIconPos.Text = "OK"
        '
        'lbliconpos
        '
        Me.lbliconpos.AutoSize = True
        Me.lbliconpos.Location = New System.Drawing.Point(16, 208)
        Me.lbliconpos.Name = "lbliconpos"
        Me.lbliconpos.Size = New System.Drawing.Size(159, 20)
        Me.lbliconpos.TabIndex = 32
        Me.lbliconpos.Text = "Set icon position and size"
        '
        'lblcurpos3
        '
        Me.lblcurpos3.AutoSize = True
        Me.lblcurpos3.Location = New System.Drawing.Point(16, 192)
        Me.lblcurpos3.Name = "lblcurpos3"
        Me.lblcurpos3.Size = New System.Drawing.Size(69, 20)
        Me.lblcurpos3.TabIndex = 31
        Me.lblcurpos3.Text = "X: 0  Y: 0"
        '
        'lbliconpos1
        '
        Me.lbliconpos1.Location = New System.Drawing.Point(16, 240)
        Me.lbliconpos1.Name = "lbliconpos1"
        Me.lbliconpos1.Size = New System.Drawing.Size(168, 16)
        Me.lbliconpos1.TabIndex = 36
        Me.lbliconpos1.Text = "Position:"
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpMain)
        Me.tcMain.Controls.Add(Me.tpPreviewNIcon)
        Me.tcMain.Controls.Add(Me.tpText)
        Me.tcMain.Controls.Add(Me.tpMenu)
        Me.tcMain.Controls.Add(Me.tpImages)
        Me.tcMain.Location = New System.Drawing.Point(8, 8)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(392, 312)
        Me.tcMain.TabIndex = 34
        '
        'tpMain
        '
        Me.tpMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpMain.Controls.Add(Me.lblFontsSubtitle)
        Me.tpMain.Controls.Add(Me.btnMenFont)
        Me.tpMain.Controls.Add(Me.btnNfoFont)
        Me.tpMain.Controls.Add(Me.txtMenFont)
        Me.tpMain.Controls.Add(Me.txtNfoFont)
        Me.tpMain.Controls.Add(Me.lblFonts)
        Me.tpMain.Controls.Add(Me.chkBGAudio)
        Me.tpMain.Controls.Add(Me.chkOrb)
        Me.tpMain.Controls.Add(Me.chkLs)
        Me.tpMain.Controls.Add(Me.chkGlobe)
        Me.tpMain.Controls.Add(Me.txtSName)
        Me.tpMain.Controls.Add(Me.txtVersion)
        Me.tpMain.Controls.Add(Me.txtAuthor)
        Me.tpMain.Controls.Add(Me.lblSName)
        Me.tpMain.Controls.Add(Me.lblVersion)
        Me.tpMain.Controls.Add(Me.lblAuthor)
        Me.tpMain.Controls.Add(Me.btnBGImage)
        Me.tpMain.Controls.Add(Me.btnFileM)
        Me.tpMain.Controls.Add(Me.btnLoading)
        Me.tpMain.Location = New System.Drawing.Point(4, 25)
        Me.tpMain.Name = "tpMain"
        Me.tpMain.Size = New System.Drawing.Size(384, 283)
        Me.tpMain.TabIndex = 0
        Me.tpMain.Text = "Main"
        '
        'lblFontsSubtitle
        '
        Me.lblFontsSubtitle.Location = New System.Drawing.Point(144, 152)
        Me.lblFontsSubtitle.Name = "lblFontsSubtitle"
        Me.lblFontsSubtitle.Size = New System.Drawing.Size(208, 32)
        Me.lblFontsSubtitle.TabIndex = 36
        Me.lblFontsSubtitle.Text = "Default fonts will be loaded if you don't select any"
        '
        'btnMenFont
        '
        Me.btnMenFont.BackColor = System.Drawing.Color.Lime
        Me.btnMenFont.Location = New System.Drawing.Point(288, 224)
        Me.btnMenFont.Name = "btnMenFont"
        Me.btnMenFont.Size = New System.Drawing.Size(64, 23)
        Me.btnMenFont.TabIndex = 40
        Me.btnMenFont.Text = "Menu"
        '
        'btnNfoFont
        '
        Me.btnNfoFont.BackColor = System.Drawing.Color.Lime
        Me.btnNfoFont.Location = New System.Drawing.Point(288, 192)
        Me.btnNfoFont.Name = "btnNfoFont"
        Me.btnNfoFont.Size = New System.Drawing.Size(64, 23)
        Me.btnNfoFont.TabIndex = 39
        Me.btnNfoFont.Text = "Info"
        '
        'txtMenFont
        '
        Me.txtMenFont.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMenFont.Location = New System.Drawing.Point(152, 224)
        Me.txtMenFont.Name = "txtMenFont"
        Me.txtMenFont.ReadOnly = True
        Me.txtMenFont.Size = New System.Drawing.Size(120, 24)
        Me.txtMenFont.TabIndex = 38
        Me.txtMenFont.Text = ""
        '
        'txtNfoFont
        '
        Me.txtNfoFont.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNfoFont.Location = New System.Drawing.Point(152, 192)
        Me.txtNfoFont.Name = "txtNfoFont"
        Me.txtNfoFont.ReadOnly = True
        Me.txtNfoFont.Size = New System.Drawing.Size(120, 24)
        Me.txtNfoFont.TabIndex = 37
        Me.txtNfoFont.Text = ""
        '
        'lblFonts
        '
        Me.lblFonts.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFonts.Location = New System.Drawing.Point(144, 128)
        Me.lblFonts.Name = "lblFonts"
        Me.lblFonts.Size = New System.Drawing.Size(64, 24)
        Me.lblFonts.TabIndex = 35
        Me.lblFonts.Text = "Fonts:"
        '
        'chkBGAudio
        '
        Me.chkBGAudio.Checked = True
        Me.chkBGAudio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBGAudio.Location = New System.Drawing.Point(8, 208)
        Me.chkBGAudio.Name = "chkBGAudio"
        Me.chkBGAudio.Size = New System.Drawing.Size(120, 24)
        Me.chkBGAudio.TabIndex = 34
        Me.chkBGAudio.Text = "Enable Audio"
        '
        'chkOrb
        '
        Me.chkOrb.Location = New System.Drawing.Point(8, 184)
        Me.chkOrb.Name = "chkOrb"
        Me.chkOrb.Size = New System.Drawing.Size(120, 24)
        Me.chkOrb.TabIndex = 33
        Me.chkOrb.Text = "Orb On"
        '
        'chkLs
        '
        Me.chkLs.Location = New System.Drawing.Point(8, 160)
        Me.chkLs.Name = "chkLs"
        Me.chkLs.Size = New System.Drawing.Size(136, 24)
        Me.chkLs.TabIndex = 32
        Me.chkLs.Text = "Show Loading Info"
        '
        'chkGlobe
        '
        Me.chkGlobe.Location = New System.Drawing.Point(8, 136)
        Me.chkGlobe.Name = "chkGlobe"
        Me.chkGlobe.Size = New System.Drawing.Size(120, 24)
        Me.chkGlobe.TabIndex = 31
        Me.chkGlobe.Text = "Globe On"
        '
        'tpPreviewNIcon
        '
        Me.tpPreviewNIcon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpPreviewNIcon.Controls.Add(Me.btnVidPos)
        Me.tpPreviewNIcon.Controls.Add(Me.chkVidAudio)
        Me.tpPreviewNIcon.Controls.Add(Me.lblPreviewOptions)
        Me.tpPreviewNIcon.Controls.Add(Me.lblIcon)
        Me.tpPreviewNIcon.Controls.Add(Me.lblVidPos)
        Me.tpPreviewNIcon.Controls.Add(Me.lblCurPos2)
        Me.tpPreviewNIcon.Controls.Add(Me.lblVidSize1)
        Me.tpPreviewNIcon.Controls.Add(Me.lblVidPos1)
        Me.tpPreviewNIcon.Controls.Add(Me.lbliconsize1)
        Me.tpPreviewNIcon.Controls.Add(Me.btnIconPos)
        Me.tpPreviewNIcon.Controls.Add(Me.lbliconpos)
        Me.tpPreviewNIcon.Controls.Add(Me.lblcurpos3)
        Me.tpPreviewNIcon.Controls.Add(Me.lbliconpos1)
        Me.tpPreviewNIcon.Location = New System.Drawing.Point(4, 25)
        Me.tpPreviewNIcon.Name = "tpPreviewNIcon"
        Me.tpPreviewNIcon.Size = New System.Drawing.Size(384, 283)
        Me.tpPreviewNIcon.TabIndex = 3
        Me.tpPreviewNIcon.Text = "Preview & Icon"
        '
        'chkVidAudio
        '
        Me.chkVidAudio.Location = New System.Drawing.Point(176, 40)
        Me.chkVidAudio.Name = "chkVidAudio"
        Me.chkVidAudio.TabIndex = 40
        Me.chkVidAudio.Text = "Enable Audio"
        '
        'lblPreviewOptions
        '
        Me.lblPreviewOptions.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreviewOptions.Location = New System.Drawing.Point(16, 16)
        Me.lblPreviewOptions.Name = "lblPreviewOptions"
        Me.lblPreviewOptions.Size = New System.Drawing.Size(152, 24)
        Me.lblPreviewOptions.TabIndex = 39
        Me.lblPreviewOptions.Text = "Preview Options"
        '
        'lblIcon
        '
        Me.lblIcon.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIcon.Location = New System.Drawing.Point(16, 160)
        Me.lblIcon.Name = "lblIcon"
        Me.lblIcon.Size = New System.Drawing.Size(96, 16)
        Me.lblIcon.TabIndex = 38
        Me.lblIcon.Text = "Icon Options"
        '
        'tpText
        '
        Me.tpText.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpText.Controls.Add(Me.cmbAlign)
        Me.tpText.Controls.Add(Me.txtText)
        Me.tpText.Controls.Add(Me.txtColor)
        Me.tpText.Controls.Add(Me.btnDelete)
        Me.tpText.Controls.Add(Me.txtHex)
        Me.tpText.Controls.Add(Me.btnColor)
        Me.tpText.Controls.Add(Me.lstStrings1)
        Me.tpText.Controls.Add(Me.lstStrings2)
        Me.tpText.Controls.Add(Me.lblJust)
        Me.tpText.Controls.Add(Me.lblText)
        Me.tpText.Controls.Add(Me.btnAdd)
        Me.tpText.Controls.Add(Me.lstItems)
        Me.tpText.Location = New System.Drawing.Point(4, 25)
        Me.tpText.Name = "tpText"
        Me.tpText.Size = New System.Drawing.Size(384, 283)
        Me.tpText.TabIndex = 2
        Me.tpText.Text = "Text"
        '
        'txtColor
        '
        Me.txtColor.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtColor.Location = New System.Drawing.Point(296, 160)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.ReadOnly = True
        Me.txtColor.Size = New System.Drawing.Size(64, 24)
        Me.txtColor.TabIndex = 23
        Me.txtColor.Text = ""
        '
        'tpMenu
        '
        Me.tpMenu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpMenu.Controls.Add(Me.chkArrows)
        Me.tpMenu.Controls.Add(Me.chkrotate)
        Me.tpMenu.Controls.Add(Me.chkIcon)
        Me.tpMenu.Controls.Add(Me.chkSmooth)
        Me.tpMenu.Controls.Add(Me.lblMenSize2)
        Me.tpMenu.Controls.Add(Me.btnMenPos)
        Me.tpMenu.Controls.Add(Me.lblMnuSizePos)
        Me.tpMenu.Controls.Add(Me.btnTextColor)
        Me.tpMenu.Controls.Add(Me.btnATextColor)
        Me.tpMenu.Controls.Add(Me.lblcurPos1)
        Me.tpMenu.Controls.Add(Me.lblMenPos2)
        Me.tpMenu.Location = New System.Drawing.Point(4, 25)
        Me.tpMenu.Name = "tpMenu"
        Me.tpMenu.Size = New System.Drawing.Size(384, 283)
        Me.tpMenu.TabIndex = 1
        Me.tpMenu.Text = "Menu"
        '
        'chkArrows
        '
        Me.chkArrows.Location = New System.Drawing.Point(248, 16)
        Me.chkArrows.Name = "chkArrows"
        Me.chkArrows.TabIndex = 35
        Me.chkArrows.Text = "Show Arrows"
        '
        'chkrotate
        '
        Me.chkrotate.Location = New System.Drawing.Point(88, 16)
        Me.chkrotate.Name = "chkrotate"
        Me.chkrotate.Size = New System.Drawing.Size(64, 24)
        Me.chkrotate.TabIndex = 34
        Me.chkrotate.Text = "Rotate"
        '
        'chkIcon
        '
        Me.chkIcon.Location = New System.Drawing.Point(160, 16)
        Me.chkIcon.Name = "chkIcon"
        Me.chkIcon.Size = New System.Drawing.Size(88, 24)
        Me.chkIcon.TabIndex = 33
        Me.chkIcon.Text = "Show Icon"
        '
        'chkSmooth
        '
        Me.chkSmooth.Location = New System.Drawing.Point(16, 16)
        Me.chkSmooth.Name = "chkSmooth"
        Me.chkSmooth.Size = New System.Drawing.Size(72, 24)
        Me.chkSmooth.TabIndex = 32
        Me.chkSmooth.Text = "Smooth"
        '
        'tpImages
        '
        Me.tpImages.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpImages.Controls.Add(Me.btnImgPos)
        Me.tpImages.Controls.Add(Me.lblImgpos)
        Me.tpImages.Controls.Add(Me.lblImgO)
        Me.tpImages.Controls.Add(Me.txtImgO)
        Me.tpImages.Controls.Add(Me.btnImgAdd)
        Me.tpImages.Controls.Add(Me.lstImg)
        Me.tpImages.Controls.Add(Me.btnImg)
        Me.tpImages.Controls.Add(Me.txtImg)
        Me.tpImages.Controls.Add(Me.lblImgSizePos)
        Me.tpImages.Controls.Add(Me.lblimg)
        Me.tpImages.Location = New System.Drawing.Point(4, 25)
        Me.tpImages.Name = "tpImages"
        Me.tpImages.Size = New System.Drawing.Size(384, 283)
        Me.tpImages.TabIndex = 4
        Me.tpImages.Text = "Images"
        '
        'btnImgPos
        '
        Me.btnImgPos.BackColor = System.Drawing.Color.Lime
        Me.btnImgPos.Location = New System.Drawing.Point(152, 32)
        Me.btnImgPos.Name = "btnImgPos"
        Me.btnImgPos.Size = New System.Drawing.Size(56, 24)
        Me.btnImgPos.TabIndex = 0
        Me.btnImgPos.Text = "OK"
        '
        'lblImgpos
        '
        Me.lblImgpos.Location = New System.Drawing.Point(216, 32)
        Me.lblImgpos.Name = "lblImgpos"
        Me.lblImgpos.Size = New System.Drawing.Size(144, 24)
        Me.lblImgpos.TabIndex = 9
        Me.lblImgpos.Text = "Pos:         Size:"
        '
        'lblImgO
        '
        Me.lblImgO.AutoSize = True
        Me.lblImgO.Location = New System.Drawing.Point(24, 96)
        Me.lblImgO.Name = "lblImgO"
        Me.lblImgO.Size = New System.Drawing.Size(161, 20)
        Me.lblImgO.TabIndex = 8
        Me.lblImgO.Text = "Image Opacity (1 - 100):"
        '
        'txtImgO
        '
        Me.txtImgO.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtImgO.ForeColor = System.Drawing.Color.Red
        Me.txtImgO.Location = New System.Drawing.Point(192, 96)
        Me.txtImgO.Name = "txtImgO"
        Me.txtImgO.Size = New System.Drawing.Size(80, 24)
        Me.txtImgO.TabIndex = 7
        Me.txtImgO.Text = "100"
        '
        'btnImgAdd
        '
        Me.btnImgAdd.BackColor = System.Drawing.Color.Lime
        Me.btnImgAdd.Location = New System.Drawing.Point(288, 96)
        Me.btnImgAdd.Name = "btnImgAdd"
        Me.btnImgAdd.Size = New System.Drawing.Size(64, 24)
        Me.btnImgAdd.TabIndex = 6
        Me.btnImgAdd.Text = "Add"
        '
        'lstImg
        '
        Me.lstImg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstImg.ForeColor = System.Drawing.Color.Red
        Me.lstImg.ItemHeight = 16
        Me.lstImg.Location = New System.Drawing.Point(16, 128)
        Me.lstImg.Name = "lstImg"
        Me.lstImg.Size = New System.Drawing.Size(336, 100)
        Me.lstImg.TabIndex = 5
        '
        'btnImg
        '
        Me.btnImg.BackColor = System.Drawing.Color.Lime
        Me.btnImg.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImg.Location = New System.Drawing.Point(312, 64)
        Me.btnImg.Name = "btnImg"
        Me.btnImg.Size = New System.Drawing.Size(40, 24)
        Me.btnImg.TabIndex = 4
        Me.btnImg.Text = "..."
        '
        'txtImg
        '
        Me.txtImg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtImg.ForeColor = System.Drawing.Color.Red
        Me.txtImg.Location = New System.Drawing.Point(16, 64)
        Me.txtImg.Name = "txtImg"
        Me.txtImg.ReadOnly = True
        Me.txtImg.Size = New System.Drawing.Size(288, 24)
        Me.txtImg.TabIndex = 3
        Me.txtImg.Text = ""
        '
        'lblImgSizePos
        '
        Me.lblImgSizePos.AutoSize = True
        Me.lblImgSizePos.Location = New System.Drawing.Point(16, 32)
        Me.lblImgSizePos.Name = "lblImgSizePos"
        Me.lblImgSizePos.Size = New System.Drawing.Size(130, 20)
        Me.lblImgSizePos.TabIndex = 2
        Me.lblImgSizePos.Text = "Set size and Position"
        '
        'lblimg
        '
        Me.lblimg.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblimg.Location = New System.Drawing.Point(16, 8)
        Me.lblimg.Name = "lblimg"
        Me.lblimg.Size = New System.Drawing.Size(64, 24)
        Me.lblimg.TabIndex = 1
        Me.lblimg.Text = "Images:"
        '
        'lblHW
        '
        Me.lblHW.AutoSize = True
        Me.lblHW.Location = New System.Drawing.Point(136, 328)
        Me.lblHW.Name = "lblHW"
        Me.lblHW.Size = New System.Drawing.Size(48, 20)
        Me.lblHW.TabIndex = 35
        Me.lblHW.Text = "W | H:"
        '
        'txtH
        '
        Me.txtH.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtH.ForeColor = System.Drawing.Color.Red
        Me.txtH.Location = New System.Drawing.Point(224, 328)
        Me.txtH.MaxLength = 3
        Me.txtH.Name = "txtH"
        Me.txtH.Size = New System.Drawing.Size(40, 24)
        Me.txtH.TabIndex = 36
        Me.txtH.Text = ""
        '
        'txtW
        '
        Me.txtW.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtW.ForeColor = System.Drawing.Color.Red
        Me.txtW.Location = New System.Drawing.Point(184, 328)
        Me.txtW.MaxLength = 3
        Me.txtW.Name = "txtW"
        Me.txtW.Size = New System.Drawing.Size(40, 24)
        Me.txtW.TabIndex = 37
        Me.txtW.Text = ""
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Lime
        Me.btnExit.Location = New System.Drawing.Point(112, 360)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 24)
        Me.btnExit.TabIndex = 38
        Me.btnExit.Text = "Close"
        '
        'btnLoad
        '
        Me.btnLoad.BackColor = System.Drawing.Color.Lime
        Me.btnLoad.Location = New System.Drawing.Point(16, 360)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(80, 24)
        Me.btnLoad.TabIndex = 39
        Me.btnLoad.Text = "Load Skin"
        '
        'btnDockUp
        '
        Me.btnDockUp.BackColor = System.Drawing.Color.Lime
        Me.btnDockUp.Location = New System.Drawing.Point(376, 328)
        Me.btnDockUp.Name = "btnDockUp"
        Me.btnDockUp.Size = New System.Drawing.Size(24, 24)
        Me.btnDockUp.TabIndex = 40
        Me.btnDockUp.Text = "^"
        '
        'btnDockLeft
        '
        Me.btnDockLeft.BackColor = System.Drawing.Color.Lime
        Me.btnDockLeft.Location = New System.Drawing.Point(344, 328)
        Me.btnDockLeft.Name = "btnDockLeft"
        Me.btnDockLeft.Size = New System.Drawing.Size(24, 24)
        Me.btnDockLeft.TabIndex = 41
        Me.btnDockLeft.Text = "<"
        '
        'tmrDockUp
        '
        Me.tmrDockUp.Interval = 10
        '
        'tmrDockLeft
        '
        Me.tmrDockLeft.Interval = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(320, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 20)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Dock Controls"
        '
        'btnNoDock
        '
        Me.btnNoDock.BackColor = System.Drawing.Color.Lime
        Me.btnNoDock.Location = New System.Drawing.Point(312, 328)
        Me.btnNoDock.Name = "btnNoDock"
        Me.btnNoDock.Size = New System.Drawing.Size(24, 24)
        Me.btnNoDock.TabIndex = 43
        Me.btnNoDock.Text = "X"
        '
        'frmSkinStudio
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(402, 389)
        Me.Controls.Add(Me.btnNoDock)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDockLeft)
        Me.Controls.Add(Me.btnDockUp)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txtW)
        Me.Controls.Add(Me.txtH)
        Me.Controls.Add(Me.lblHW)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.btnMake)
        Me.Controls.Add(Me.txtPosX)
        Me.Controls.Add(Me.txtPosY)
        Me.Controls.Add(Me.lblPos)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmSkinStudio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UX TB: Skin Studio"
        Me.tcMain.ResumeLayout(False)
        Me.tpMain.ResumeLayout(False)
        Me.tpPreviewNIcon.ResumeLayout(False)
        Me.tpText.ResumeLayout(False)
        Me.tpMenu.ResumeLayout(False)
        Me.tpImages.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNfoFont As System.Windows.Forms.TextBox
    Friend WithEvents txtMenFont As System.Windows.Forms.TextBox
    Friend WithEvents lblFontsSubtitle As System.Windows.Forms.Label
    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents lblPreviewOptions As System.Windows.Forms.Label
    Friend WithEvents lblImgpos As System.Windows.Forms.Label
    Friend WithEvents lblImgO As System.Windows.Forms.Label
    Friend WithEvents lstImg As System.Windows.Forms.ListBox
    Friend WithEvents btnImg As System.Windows.Forms.Button
    Friend WithEvents txtImg As System.Windows.Forms.TextBox
    Friend WithEvents lblImgSizePos As System.Windows.Forms.Label
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents txtSName As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblSName As System.Windows.Forms.Label
    Friend WithEvents txtH As System.Windows.Forms.TextBox
    Friend WithEvents chkLs As System.Windows.Forms.CheckBox
    Friend WithEvents chkVidAudio As System.Windows.Forms.CheckBox
    Friend WithEvents chkArrows As System.Windows.Forms.CheckBox
    Friend WithEvents chkrotate As System.Windows.Forms.CheckBox
    Friend WithEvents chkIcon As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmooth As System.Windows.Forms.CheckBox
    Friend WithEvents txtW As System.Windows.Forms.TextBox
    Friend WithEvents lblCurPos2 As System.Windows.Forms.Label
    Friend WithEvents lblVidPos As System.Windows.Forms.Label
    Friend WithEvents lblVidPos1 As System.Windows.Forms.Label
    Friend WithEvents lblVidSize1 As System.Windows.Forms.Label
    Friend WithEvents lblMnuSizePos As System.Windows.Forms.Label
    Friend WithEvents lblMenSize2 As System.Windows.Forms.Label
    Friend WithEvents lblMenPos2 As System.Windows.Forms.Label
    Friend WithEvents lblcurPos1 As System.Windows.Forms.Label
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tpPreviewNIcon As System.Windows.Forms.TabPage
    Friend WithEvents tpText As System.Windows.Forms.TabPage
    Friend WithEvents tpImages As System.Windows.Forms.TabPage
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents lblJust As System.Windows.Forms.Label
    Friend WithEvents btnDockUp As System.Windows.Forms.Button
    Friend WithEvents btnDockLeft As System.Windows.Forms.Button
    Friend WithEvents tmrDockUp As System.Windows.Forms.Timer
    Friend WithEvents tmrDockLeft As System.Windows.Forms.Timer
    Friend WithEvents btnNoDock As System.Windows.Forms.Button
    Friend WithEvents tpMain As System.Windows.Forms.TabPage
    Friend WithEvents tpMenu As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents cmbAlign As System.Windows.Forms.ComboBox
    Friend WithEvents btnMenPos As System.Windows.Forms.Button
    Friend WithEvents btnFileM As System.Windows.Forms.Button
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents btnMake As System.Windows.Forms.Button
    Friend WithEvents lbliconsize1 As System.Windows.Forms.Label
    Friend WithEvents lbliconpos1 As System.Windows.Forms.Label
    Friend WithEvents lbliconpos As System.Windows.Forms.Label
    Friend WithEvents lblcurpos3 As System.Windows.Forms.Label
    Friend WithEvents lblIcon As System.Windows.Forms.Label
    Friend WithEvents lblimg As System.Windows.Forms.Label
    Friend WithEvents ofdSkin As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cdSkin As System.Windows.Forms.ColorDialog
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtPosX As System.Windows.Forms.TextBox
    Friend WithEvents txtPosY As System.Windows.Forms.TextBox
    Friend WithEvents lblHW As System.Windows.Forms.Label
    Friend WithEvents txtHex As System.Windows.Forms.TextBox
    Friend WithEvents txtVersion As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnImgAdd As System.Windows.Forms.Button
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lstStrings2 As System.Windows.Forms.ListBox
    Friend WithEvents btnLoading As System.Windows.Forms.Button
    Friend WithEvents lstStrings1 As System.Windows.Forms.ListBox
    Friend WithEvents lblFonts As System.Windows.Forms.Label
    Friend WithEvents btnVidPos As System.Windows.Forms.Button
    Friend WithEvents btnTextColor As System.Windows.Forms.Button
    Friend WithEvents lstItems As System.Windows.Forms.ListBox
    Friend WithEvents btnATextColor As System.Windows.Forms.Button
    Friend WithEvents btnIconPos As System.Windows.Forms.Button
    Friend WithEvents btnNfoFont As System.Windows.Forms.Button
    Friend WithEvents btnMenFont As System.Windows.Forms.Button
    Friend WithEvents btnBGImage As System.Windows.Forms.Button
    Friend WithEvents btnImgPos As System.Windows.Forms.Button
    Friend WithEvents chkGlobe As System.Windows.Forms.CheckBox
    Friend WithEvents chkOrb As System.Windows.Forms.CheckBox
    Friend WithEvents chkBGAudio As System.Windows.Forms.CheckBox
    Friend WithEvents txtImgO As System.Windows.Forms.TextBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
End Class
