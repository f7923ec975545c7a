Option Strict Off
Option Explicit On
Public Class frmOptions
#Region "Close/Load Form events"
    Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The file name is appended directly, so ActiveSkinPath must end with a separator.
    ''' </summary>
    Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.imgLogo.Image = System.Drawing.Image.FromFile(ActiveSkinPath & "logo.jpg")
        ' The skins are the folders in the skins folder beside the exe.
        For Each skinFolder As String In System.IO.Directory.GetDirectories(System.IO.Path.Combine(Application.StartupPath, "skins"))
            lstSkins.Items.Add(System.IO.Path.GetFileName(skinFolder))
        Next
    End Sub

    ''' <summary>
    ''' Lets go of the logo file when the window closes.
    ''' </summary>
    Sub frmOptions_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.imgLogo.Image.Dispose()
    End Sub
#End Region

#Region "Button events"

    ''' <summary>
    ''' Windows opened after this load the selected skin's art; with nothing selected the active
    ''' skin stays.
    ''' </summary>
    Sub btnActivateSkin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivateSkin.Click
        If lstSkins.SelectedIndex >= 0 Then
            ActivateSkin(lstSkins.SelectedItem)
        End If
    End Sub
#End Region

#Region "Checkbox events"

    ''' <summary>
    ''' Applies to both editor windows; DefInstance creates either one if it is not open.
    ''' </summary>
    Sub chkSsaot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSsaot.CheckedChanged
        frmSkinPreview.DefInstance.TopMost = chkSsaot.Checked
        frmSkinStudio.DefInstance.TopMost = chkSsaot.Checked
    End Sub
#End Region

End Class
