<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents lblProgramming As System.Windows.Forms.Label
    Friend WithEvents lblArtwork As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblClose = New System.Windows.Forms.Label
        Me.lblProgramming = New System.Windows.Forms.Label
        Me.lblArtwork = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.Color.Transparent
        Me.lblClose.Location = New System.Drawing.Point(136, 240)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(56, 40)
        Me.lblClose.TabIndex = 0
        '
        'lblProgramming
        '
        Me.lblProgramming.BackColor = System.Drawing.Color.Transparent
        Me.lblProgramming.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramming.Location = New System.Drawing.Point(96, 104)
        Me.lblProgramming.Name = "lblProgramming"
        Me.lblProgramming.Size = New System.Drawing.Size(200, 48)
        Me.lblProgramming.TabIndex = 1
        Me.lblProgramming.Text = "Programming By Quillmaker And Ferro"
        Me.lblProgramming.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArtwork
        '
        Me.lblArtwork.BackColor = System.Drawing.Color.Transparent
        Me.lblArtwork.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtwork.Location = New System.Drawing.Point(88, 152)
        Me.lblArtwork.Name = "lblArtwork"
        Me.lblArtwork.Size = New System.Drawing.Size(200, 48)
        Me.lblArtwork.TabIndex = 2
        Me.lblArtwork.Text = "Artwork By Pixelwren"
        Me.lblArtwork.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(354, 293)
        Me.Controls.Add(Me.lblArtwork)
        Me.Controls.Add(Me.lblProgramming)
        Me.Controls.Add(Me.lblClose)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UX TB: About"
        Me.ResumeLayout(False)

    End Sub
End Class
