Partial Class frmConfigWriter
#Region "Windows Form Designer generated code "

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

    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbBackMusic As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlSections As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblSctn1 As System.Windows.Forms.Label
    Friend WithEvents lblSctn2 As System.Windows.Forms.Label
    Friend WithEvents cmbtHcOrb As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNbSections As System.Windows.Forms.ComboBox
    Friend WithEvents txtMemMenu As System.Windows.Forms.TextBox
    Friend WithEvents txtMusicMenu As System.Windows.Forms.TextBox
    Friend WithEvents txtHdMenu As System.Windows.Forms.TextBox
    Friend WithEvents txtSettMenu As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblSctn3 As System.Windows.Forms.Label
    Friend WithEvents lblSctn5 As System.Windows.Forms.Label
    Friend WithEvents lblSctn4 As System.Windows.Forms.Label
    Friend WithEvents txtSctn3Path As System.Windows.Forms.TextBox
    Friend WithEvents txtSctn5Path As System.Windows.Forms.TextBox
    Friend WithEvents txtSctn4Path As System.Windows.Forms.TextBox
    Friend WithEvents txtSctn2Path As System.Windows.Forms.TextBox
    Friend WithEvents txtSctn1Path As System.Windows.Forms.TextBox
    Friend WithEvents lblSctn1Path As System.Windows.Forms.Label
    Friend WithEvents txtSctn1Title As System.Windows.Forms.TextBox
    Friend WithEvents lblSctn1Title As System.Windows.Forms.Label
    Friend WithEvents txtSctn3Title As System.Windows.Forms.TextBox
    Friend WithEvents txtSctn5Title As System.Windows.Forms.TextBox
    Friend WithEvents txtSctn4Title As System.Windows.Forms.TextBox
    Friend WithEvents txtSctn2Title As System.Windows.Forms.TextBox
    Friend WithEvents lblSctn3Title As System.Windows.Forms.Label
    Friend WithEvents lblSctn5Title As System.Windows.Forms.Label
    Friend WithEvents lblSctn4Title As System.Windows.Forms.Label
    Friend WithEvents lblSctn2Title As System.Windows.Forms.Label
    Friend WithEvents lblSctn3Path As System.Windows.Forms.Label
    Friend WithEvents lblSctn5Path As System.Windows.Forms.Label
    Friend WithEvents lblSctn4Path As System.Windows.Forms.Label
    Friend WithEvents lblSctn2Path As System.Windows.Forms.Label
    Friend WithEvents txtQLY As System.Windows.Forms.TextBox
    Friend WithEvents txtQLX As System.Windows.Forms.TextBox
    Friend WithEvents txtQLB As System.Windows.Forms.TextBox
    Friend WithEvents txtQLA As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmConfigWriter))
        Me.btnWrite = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbBackMusic = New System.Windows.Forms.ComboBox
        Me.cmbtHcOrb = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbNbSections = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlSections = New System.Windows.Forms.Panel
        Me.txtSctn3Path = New System.Windows.Forms.TextBox
        Me.lblSctn3Path = New System.Windows.Forms.Label
        Me.txtSctn3Title = New System.Windows.Forms.TextBox
        Me.lblSctn3Title = New System.Windows.Forms.Label
        Me.lblSctn3 = New System.Windows.Forms.Label
        Me.txtSctn5Path = New System.Windows.Forms.TextBox
        Me.lblSctn5Path = New System.Windows.Forms.Label
        Me.txtSctn5Title = New System.Windows.Forms.TextBox
        Me.lblSctn5Title = New System.Windows.Forms.Label
        Me.lblSctn5 = New System.Windows.Forms.Label
        Me.txtSctn4Path = New System.Windows.Forms.TextBox
        Me.lblSctn4Path = New System.Windows.Forms.Label
        Me.txtSctn4Title = New System.Windows.Forms.TextBox
        Me.lblSctn4Title = New System.Windows.Forms.Label
        Me.lblSctn4 = New System.Windows.Forms.Label
        Me.txtSctn2Path = New System.Windows.Forms.TextBox
        Me.lblSctn2Path = New System.Windows.Forms.Label
        Me.txtSctn2Title = New System.Windows.Forms.TextBox
        Me.lblSctn2Title = New System.Windows.Forms.Label
        Me.lblSctn2 = New System.Windows.Forms.Label
        Me.txtSctn1Path = New System.Windows.Forms.TextBox
        Me.lblSctn1Path = New System.Windows.Forms.Label
        Me.txtSctn1Title = New System.Windows.Forms.TextBox
        Me.lblSctn1Title = New System.Windows.Forms.Label
        Me.lblSctn1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMemMenu = New System.Windows.Forms.TextBox
        Me.txtMusicMenu = New System.Windows.Forms.TextBox
        Me.txtHdMenu = New System.Windows.Forms.TextBox
        Me.txtSettMenu = New System.Windows.Forms.TextBox
        Me.txtQLY = New System.Windows.Forms.TextBox
        Me.txtQLX = New System.Windows.Forms.TextBox
        Me.txtQLB = New System.Windows.Forms.TextBox
        Me.txtQLA = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlSections.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnWrite
        '
        Me.btnWrite.BackColor = System.Drawing.Color.Black
        Me.btnWrite.ForeColor = System.Drawing.Color.White
        Me.btnWrite.Location = New System.Drawing.Point(8, 184)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(120, 24)
        Me.btnWrite.TabIndex = 0
        Me.btnWrite.Text = "Write Config.Xbx"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(136, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Memory Menu Text"
        '
        'cmbBackMusic
        '
        Me.cmbBackMusic.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbBackMusic.Location = New System.Drawing.Point(8, 72)
        Me.cmbBackMusic.Name = "cmbBackMusic"
        Me.cmbBackMusic.Size = New System.Drawing.Size(120, 21)
        Me.cmbBackMusic.TabIndex = 3
        Me.cmbBackMusic.Text = "Yes"
        '
        'cmbtHcOrb
        '
        Me.cmbtHcOrb.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbtHcOrb.Location = New System.Drawing.Point(8, 112)
        Me.cmbtHcOrb.Name = "cmbtHcOrb"
        Me.cmbtHcOrb.Size = New System.Drawing.Size(120, 21)
        Me.cmbtHcOrb.TabIndex = 5
        Me.cmbtHcOrb.Text = "Yes"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Use daldaVia Orb"
        '
        'cmbNbSections
        '
        Me.cmbNbSections.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbNbSections.Location = New System.Drawing.Point(8, 152)
        Me.cmbNbSections.Name = "cmbNbSections"
        Me.cmbNbSections.Size = New System.Drawing.Size(120, 21)
        Me.cmbNbSections.TabIndex = 7
        Me.cmbNbSections.Text = "4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "No. Of Sections"
        '
        'pnlSections
        '
        Me.pnlSections.Controls.Add(Me.txtSctn3Path)
        Me.pnlSections.Controls.Add(Me.lblSctn3Path)
        Me.pnlSections.Controls.Add(Me.txtSctn3Title)
        Me.pnlSections.Controls.Add(Me.lblSctn3Title)
        Me.pnlSections.Controls.Add(Me.lblSctn3)
        Me.pnlSections.Controls.Add(Me.txtSctn5Path)
        Me.pnlSections.Controls.Add(Me.lblSctn5Path)
        Me.pnlSections.Controls.Add(Me.txtSctn5Title)
        Me.pnlSections.Controls.Add(Me.lblSctn5Title)
        Me.pnlSections.Controls.Add(Me.lblSctn5)
        Me.pnlSections.Controls.Add(Me.txtSctn4Path)
        Me.pnlSections.Controls.Add(Me.lblSctn4Path)
        Me.pnlSections.Controls.Add(Me.txtSctn4Title)
        Me.pnlSections.Controls.Add(Me.lblSctn4Title)
        Me.pnlSections.Controls.Add(Me.lblSctn4)
        Me.pnlSections.Controls.Add(Me.txtSctn2Path)
        Me.pnlSections.Controls.Add(Me.lblSctn2Path)
        Me.pnlSections.Controls.Add(Me.txtSctn2Title)
        Me.pnlSections.Controls.Add(Me.lblSctn2Title)
        Me.pnlSections.Controls.Add(Me.lblSctn2)
        Me.pnlSections.Controls.Add(Me.txtSctn1Path)
        Me.pnlSections.Controls.Add(Me.lblSctn1Path)
        Me.pnlSections.Controls.Add(Me.txtSctn1Title)
        Me.pnlSections.Controls.Add(Me.lblSctn1Title)
        Me.pnlSections.Controls.Add(Me.lblSctn1)
        Me.pnlSections.Location = New System.Drawing.Point(8, 224)
        Me.pnlSections.Name = "pnlSections"
        Me.pnlSections.Size = New System.Drawing.Size(384, 200)
        Me.pnlSections.TabIndex = 8
        '
        'txtSctn3Path
        '
        Me.txtSctn3Path.Location = New System.Drawing.Point(256, 72)
        Me.txtSctn3Path.Name = "txtSctn3Path"
        Me.txtSctn3Path.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn3Path.TabIndex = 37
        Me.txtSctn3Path.Text = "Dashboards"
        '
        'lblSctn3Path
        '
        Me.lblSctn3Path.BackColor = System.Drawing.Color.Black
        Me.lblSctn3Path.ForeColor = System.Drawing.Color.White
        Me.lblSctn3Path.Location = New System.Drawing.Point(256, 56)
        Me.lblSctn3Path.Name = "lblSctn3Path"
        Me.lblSctn3Path.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn3Path.TabIndex = 36
        Me.lblSctn3Path.Text = "Path"
        '
        'txtSctn3Title
        '
        Me.txtSctn3Title.Location = New System.Drawing.Point(256, 32)
        Me.txtSctn3Title.Name = "txtSctn3Title"
        Me.txtSctn3Title.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn3Title.TabIndex = 35
        Me.txtSctn3Title.Text = "Dashboards"
        '
        'lblSctn3Title
        '
        Me.lblSctn3Title.BackColor = System.Drawing.Color.Black
        Me.lblSctn3Title.ForeColor = System.Drawing.Color.White
        Me.lblSctn3Title.Location = New System.Drawing.Point(256, 16)
        Me.lblSctn3Title.Name = "lblSctn3Title"
        Me.lblSctn3Title.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn3Title.TabIndex = 34
        Me.lblSctn3Title.Text = "Title"
        '
        'lblSctn3
        '
        Me.lblSctn3.BackColor = System.Drawing.Color.Black
        Me.lblSctn3.ForeColor = System.Drawing.Color.White
        Me.lblSctn3.Location = New System.Drawing.Point(256, 0)
        Me.lblSctn3.Name = "lblSctn3"
        Me.lblSctn3.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn3.TabIndex = 33
        Me.lblSctn3.Text = "Section 3"
        '
        'txtSctn5Path
        '
        Me.txtSctn5Path.Location = New System.Drawing.Point(128, 176)
        Me.txtSctn5Path.Name = "txtSctn5Path"
        Me.txtSctn5Path.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn5Path.TabIndex = 32
        Me.txtSctn5Path.Text = ""
        Me.txtSctn5Path.Visible = False
        '
        'lblSctn5Path
        '
        Me.lblSctn5Path.BackColor = System.Drawing.Color.Black
        Me.lblSctn5Path.ForeColor = System.Drawing.Color.White
        Me.lblSctn5Path.Location = New System.Drawing.Point(128, 160)
        Me.lblSctn5Path.Name = "lblSctn5Path"
        Me.lblSctn5Path.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn5Path.TabIndex = 31
        Me.lblSctn5Path.Text = "Path"
        Me.lblSctn5Path.Visible = False
        '
        'txtSctn5Title
        '
        Me.txtSctn5Title.Location = New System.Drawing.Point(128, 136)
        Me.txtSctn5Title.Name = "txtSctn5Title"
        Me.txtSctn5Title.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn5Title.TabIndex = 30
        Me.txtSctn5Title.Text = ""
        Me.txtSctn5Title.Visible = False
        '
        'lblSctn5Title
        '
        Me.lblSctn5Title.BackColor = System.Drawing.Color.Black
        Me.lblSctn5Title.ForeColor = System.Drawing.Color.White
        Me.lblSctn5Title.Location = New System.Drawing.Point(128, 120)
        Me.lblSctn5Title.Name = "lblSctn5Title"
        Me.lblSctn5Title.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn5Title.TabIndex = 29
        Me.lblSctn5Title.Text = "Title"
        Me.lblSctn5Title.Visible = False
        '
        'lblSctn5
        '
        Me.lblSctn5.BackColor = System.Drawing.Color.Black
        Me.lblSctn5.ForeColor = System.Drawing.Color.White
        Me.lblSctn5.Location = New System.Drawing.Point(128, 104)
        Me.lblSctn5.Name = "lblSctn5"
        Me.lblSctn5.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn5.TabIndex = 28
        Me.lblSctn5.Text = "Section 5"
        Me.lblSctn5.Visible = False
        '
        'txtSctn4Path
        '
        Me.txtSctn4Path.Location = New System.Drawing.Point(0, 176)
        Me.txtSctn4Path.Name = "txtSctn4Path"
        Me.txtSctn4Path.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn4Path.TabIndex = 27
        Me.txtSctn4Path.Text = "Emus"
        '
        'lblSctn4Path
        '
        Me.lblSctn4Path.BackColor = System.Drawing.Color.Black
        Me.lblSctn4Path.ForeColor = System.Drawing.Color.White
        Me.lblSctn4Path.Location = New System.Drawing.Point(0, 160)
        Me.lblSctn4Path.Name = "lblSctn4Path"
        Me.lblSctn4Path.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn4Path.TabIndex = 26
        Me.lblSctn4Path.Text = "Path"
        '
        'txtSctn4Title
        '
        Me.txtSctn4Title.Location = New System.Drawing.Point(0, 136)
        Me.txtSctn4Title.Name = "txtSctn4Title"
        Me.txtSctn4Title.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn4Title.TabIndex = 25
        Me.txtSctn4Title.Text = "Emulators"
        '
        'lblSctn4Title
        '
        Me.lblSctn4Title.BackColor = System.Drawing.Color.Black
        Me.lblSctn4Title.ForeColor = System.Drawing.Color.White
        Me.lblSctn4Title.Location = New System.Drawing.Point(0, 120)
        Me.lblSctn4Title.Name = "lblSctn4Title"
        Me.lblSctn4Title.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn4Title.TabIndex = 24
        Me.lblSctn4Title.Text = "Title"
        '
        'lblSctn4
        '
        Me.lblSctn4.BackColor = System.Drawing.Color.Black
        Me.lblSctn4.ForeColor = System.Drawing.Color.White
        Me.lblSctn4.Location = New System.Drawing.Point(0, 104)
        Me.lblSctn4.Name = "lblSctn4"
        Me.lblSctn4.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn4.TabIndex = 23
        Me.lblSctn4.Text = "Section 4"
        '
        'txtSctn2Path
        '
        Me.txtSctn2Path.Location = New System.Drawing.Point(128, 72)
        Me.txtSctn2Path.Name = "txtSctn2Path"
        Me.txtSctn2Path.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn2Path.TabIndex = 22
        Me.txtSctn2Path.Text = "Games"
        '
        'lblSctn2Path
        '
        Me.lblSctn2Path.BackColor = System.Drawing.Color.Black
        Me.lblSctn2Path.ForeColor = System.Drawing.Color.White
        Me.lblSctn2Path.Location = New System.Drawing.Point(128, 56)
        Me.lblSctn2Path.Name = "lblSctn2Path"
        Me.lblSctn2Path.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn2Path.TabIndex = 21
        Me.lblSctn2Path.Text = "Path"
        '
        'txtSctn2Title
        '
        Me.txtSctn2Title.Location = New System.Drawing.Point(128, 32)
        Me.txtSctn2Title.Name = "txtSctn2Title"
        Me.txtSctn2Title.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn2Title.TabIndex = 20
        Me.txtSctn2Title.Text = "Games"
        '
        'lblSctn2Title
        '
        Me.lblSctn2Title.BackColor = System.Drawing.Color.Black
        Me.lblSctn2Title.ForeColor = System.Drawing.Color.White
        Me.lblSctn2Title.Location = New System.Drawing.Point(128, 16)
        Me.lblSctn2Title.Name = "lblSctn2Title"
        Me.lblSctn2Title.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn2Title.TabIndex = 19
        Me.lblSctn2Title.Text = "Title"
        '
        'lblSctn2
        '
        Me.lblSctn2.BackColor = System.Drawing.Color.Black
        Me.lblSctn2.ForeColor = System.Drawing.Color.White
        Me.lblSctn2.Location = New System.Drawing.Point(128, 0)
        Me.lblSctn2.Name = "lblSctn2"
        Me.lblSctn2.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn2.TabIndex = 18
        Me.lblSctn2.Text = "Section 2"
        '
        'txtSctn1Path
        '
        Me.txtSctn1Path.Location = New System.Drawing.Point(0, 72)
        Me.txtSctn1Path.Name = "txtSctn1Path"
        Me.txtSctn1Path.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn1Path.TabIndex = 17
        Me.txtSctn1Path.Text = "Apps"
        '
        'lblSctn1Path
        '
        Me.lblSctn1Path.BackColor = System.Drawing.Color.Black
        Me.lblSctn1Path.ForeColor = System.Drawing.Color.White
        Me.lblSctn1Path.Location = New System.Drawing.Point(0, 56)
        Me.lblSctn1Path.Name = "lblSctn1Path"
        Me.lblSctn1Path.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn1Path.TabIndex = 16
        Me.lblSctn1Path.Text = "Path"
        '
        'txtSctn1Title
        '
        Me.txtSctn1Title.Location = New System.Drawing.Point(0, 32)
        Me.txtSctn1Title.Name = "txtSctn1Title"
        Me.txtSctn1Title.Size = New System.Drawing.Size(120, 20)
        Me.txtSctn1Title.TabIndex = 15
        Me.txtSctn1Title.Text = "Applications"
        '
        'lblSctn1Title
        '
        Me.lblSctn1Title.BackColor = System.Drawing.Color.Black
        Me.lblSctn1Title.ForeColor = System.Drawing.Color.White
        Me.lblSctn1Title.Location = New System.Drawing.Point(0, 16)
        Me.lblSctn1Title.Name = "lblSctn1Title"
        Me.lblSctn1Title.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn1Title.TabIndex = 14
        Me.lblSctn1Title.Text = "Title"
        '
        'lblSctn1
        '
        Me.lblSctn1.BackColor = System.Drawing.Color.Black
        Me.lblSctn1.ForeColor = System.Drawing.Color.White
        Me.lblSctn1.Location = New System.Drawing.Point(0, 0)
        Me.lblSctn1.Name = "lblSctn1"
        Me.lblSctn1.Size = New System.Drawing.Size(120, 16)
        Me.lblSctn1.TabIndex = 3
        Me.lblSctn1.Text = "Section 1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(8, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Background Music"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(136, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Music Menu Text"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(136, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Hard Drive Menu Text"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(136, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Settings Menu Text"
        '
        'txtMemMenu
        '
        Me.txtMemMenu.Location = New System.Drawing.Point(136, 72)
        Me.txtMemMenu.Name = "txtMemMenu"
        Me.txtMemMenu.Size = New System.Drawing.Size(120, 20)
        Me.txtMemMenu.TabIndex = 13
        Me.txtMemMenu.Text = ".:MEMORY:."
        '
        'txtMusicMenu
        '
        Me.txtMusicMenu.Location = New System.Drawing.Point(136, 112)
        Me.txtMusicMenu.Name = "txtMusicMenu"
        Me.txtMusicMenu.Size = New System.Drawing.Size(120, 20)
        Me.txtMusicMenu.TabIndex = 14
        Me.txtMusicMenu.Text = ".:MUSIC:."
        '
        'txtHdMenu
        '
        Me.txtHdMenu.Location = New System.Drawing.Point(136, 152)
        Me.txtHdMenu.Name = "txtHdMenu"
        Me.txtHdMenu.Size = New System.Drawing.Size(120, 20)
        Me.txtHdMenu.TabIndex = 15
        Me.txtHdMenu.Text = ".:HARD DRIVE:."
        '
        'txtSettMenu
        '
        Me.txtSettMenu.Location = New System.Drawing.Point(136, 192)
        Me.txtSettMenu.Name = "txtSettMenu"
        Me.txtSettMenu.Size = New System.Drawing.Size(120, 20)
        Me.txtSettMenu.TabIndex = 16
        Me.txtSettMenu.Text = ".:SETTINGS:."
        '
        'txtQLY
        '
        Me.txtQLY.Location = New System.Drawing.Point(264, 192)
        Me.txtQLY.Name = "txtQLY"
        Me.txtQLY.Size = New System.Drawing.Size(120, 20)
        Me.txtQLY.TabIndex = 24
        Me.txtQLY.Text = ""
        '
        'txtQLX
        '
        Me.txtQLX.Location = New System.Drawing.Point(264, 152)
        Me.txtQLX.Name = "txtQLX"
        Me.txtQLX.Size = New System.Drawing.Size(120, 20)
        Me.txtQLX.TabIndex = 23
        Me.txtQLX.Text = ""
        '
        'txtQLB
        '
        Me.txtQLB.Location = New System.Drawing.Point(264, 112)
        Me.txtQLB.Name = "txtQLB"
        Me.txtQLB.Size = New System.Drawing.Size(120, 20)
        Me.txtQLB.TabIndex = 22
        Me.txtQLB.Text = "F:\\Apps\\XBMC\\default.xbe"
        '
        'txtQLA
        '
        Me.txtQLA.Location = New System.Drawing.Point(264, 72)
        Me.txtQLA.Name = "txtQLA"
        Me.txtQLA.Size = New System.Drawing.Size(120, 20)
        Me.txtQLA.TabIndex = 21
        Me.txtQLA.Text = "F:\\Apps\\DVDx2\\default.xbe"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(264, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Quick Launch Y"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(264, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Quick Launch X"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(264, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 16)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Quick Launch B"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(264, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Quick Launch A"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 53)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'frmConfigWriter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(394, 423)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtQLY)
        Me.Controls.Add(Me.txtQLX)
        Me.Controls.Add(Me.txtQLB)
        Me.Controls.Add(Me.txtQLA)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtSettMenu)
        Me.Controls.Add(Me.txtHdMenu)
        Me.Controls.Add(Me.txtMusicMenu)
        Me.Controls.Add(Me.txtMemMenu)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlSections)
        Me.Controls.Add(Me.cmbNbSections)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbtHcOrb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbBackMusic)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnWrite)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConfigWriter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "daldaVia Lite Configurator"
        Me.pnlSections.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
