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
