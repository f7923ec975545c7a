<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    Friend WithEvents btnConfigMaker As System.Windows.Forms.Button
    Friend WithEvents btnFTPClient As System.Windows.Forms.Button
    Friend WithEvents btnSkinStudio As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnConfigMaker = New System.Windows.Forms.Button()
        Me.btnFTPClient = New System.Windows.Forms.Button()
        Me.btnSkinStudio = New System.Windows.Forms.Button()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnConfigMaker
        '
        Me.btnConfigMaker.BackColor = System.Drawing.Color.Lime
        Me.btnConfigMaker.Location = New System.Drawing.Point(8, 8)
        Me.btnConfigMaker.Name = "btnConfigMaker"
        Me.btnConfigMaker.Size = New System.Drawing.Size(176, 24)
        Me.btnConfigMaker.TabIndex = 0
        Me.btnConfigMaker.Text = "Config Maker"
        '
        'btnFTPClient
        '
        Me.btnFTPClient.BackColor = System.Drawing.Color.Lime
        Me.btnFTPClient.Location = New System.Drawing.Point(8, 40)
        Me.btnFTPClient.Name = "btnFTPClient"
        Me.btnFTPClient.Size = New System.Drawing.Size(176, 24)
        Me.btnFTPClient.TabIndex = 1
        Me.btnFTPClient.Text = "FTP Client"
        '
        'btnSkinStudio
        '
        Me.btnSkinStudio.BackColor = System.Drawing.Color.Lime
        Me.btnSkinStudio.Location = New System.Drawing.Point(8, 72)
        Me.btnSkinStudio.Name = "btnSkinStudio"
        Me.btnSkinStudio.Size = New System.Drawing.Size(176, 24)
        Me.btnSkinStudio.TabIndex = 2
        Me.btnSkinStudio.Text = "Skin Studio"
        '
        'btnOptions
        '
        Me.btnOptions.BackColor = System.Drawing.Color.Lime
        Me.btnOptions.Location = New System.Drawing.Point(8, 104)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(176, 24)
        Me.btnOptions.TabIndex = 3
        Me.btnOptions.Text = "Options"
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.Lime
        Me.btnAbout.Location = New System.Drawing.Point(8, 136)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(176, 24)
        Me.btnAbout.TabIndex = 4
        Me.btnAbout.Text = "About"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(192, 168)
        Me.Controls.Add(Me.btnConfigMaker)
        Me.Controls.Add(Me.btnFTPClient)
        Me.Controls.Add(Me.btnSkinStudio)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnAbout)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UX TB"
        Me.ResumeLayout(False)

    End Sub

End Class
