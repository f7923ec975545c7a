<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lstSkins As System.Windows.Forms.ListBox
    Friend WithEvents btnActivateSkin As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstSkins = New System.Windows.Forms.ListBox
        Me.btnActivateSkin = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.chkSsaot = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'lstSkins
        '
        Me.lstSkins.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstSkins.ForeColor = System.Drawing.Color.Red
        Me.lstSkins.ItemHeight = 16
        Me.lstSkins.Location = New System.Drawing.Point(192, 0)
        Me.lstSkins.Name = "lstSkins"
        Me.lstSkins.Size = New System.Drawing.Size(176, 100)
        Me.lstSkins.TabIndex = 0
        '
        'btnActivateSkin
        '
        Me.btnActivateSkin.BackColor = System.Drawing.Color.Lime
        Me.btnActivateSkin.Location = New System.Drawing.Point(192, 104)
        Me.btnActivateSkin.Name = "btnActivateSkin"
        Me.btnActivateSkin.Size = New System.Drawing.Size(176, 24)
        Me.btnActivateSkin.TabIndex = 1
        Me.btnActivateSkin.Text = "Activate Skin"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Lime
        Me.btnClose.Location = New System.Drawing.Point(192, 136)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(176, 24)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'imgLogo
        '
        Me.imgLogo.Location = New System.Drawing.Point(0, 0)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(182, 161)
        Me.imgLogo.TabIndex = 3
        Me.imgLogo.TabStop = False
        '
        'chkSsaot
        '
        Me.chkSsaot.Location = New System.Drawing.Point(176, 168)
        Me.chkSsaot.Name = "chkSsaot"
        Me.chkSsaot.Size = New System.Drawing.Size(192, 16)
        Me.chkSsaot.TabIndex = 4
        Me.chkSsaot.Text = "Skin Studio Always On Top"
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(370, 189)
        Me.Controls.Add(Me.chkSsaot)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnActivateSkin)
        Me.Controls.Add(Me.lstSkins)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UX TB: Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents chkSsaot As System.Windows.Forms.CheckBox
End Class
