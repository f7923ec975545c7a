<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSkinPreview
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
    Friend WithEvents imgPreview As System.Windows.Forms.PictureBox
    Friend WithEvents ttMousePos As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.imgPreview = New System.Windows.Forms.PictureBox
        Me.ttMousePos = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'imgPreview
        '
        Me.imgPreview.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.imgPreview.Cursor = System.Windows.Forms.Cursors.Cross
        Me.imgPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgPreview.Location = New System.Drawing.Point(0, 0)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(480, 360)
        Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPreview.TabIndex = 1
        Me.imgPreview.TabStop = False
        '
        'ttMousePos
        '
        Me.ttMousePos.AutomaticDelay = 0
        Me.ttMousePos.AutoPopDelay = 32767
        Me.ttMousePos.InitialDelay = 1
        Me.ttMousePos.ReshowDelay = 1
        Me.ttMousePos.ShowAlways = True
        '
        'frmSkinPreview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(480, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgPreview)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmSkinPreview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UX TB: Skin Preview"
        Me.ResumeLayout(False)

    End Sub

End Class
