''' <summary>
''' Shows the About window over the active skin's AboutDialog.jpg, which is loaded when the window
''' opens and disposed when it closes.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        Me.Close()
    End Sub

    Public Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ActivateSkin leaves ActiveSkinPath ending in a separator, so the file name is appended
        ' straight on; a missing image throws here.
        Me.BackgroundImage = System.Drawing.Image.FromFile(ActiveSkinPath & "AboutDialog.jpg")
    End Sub

    ''' <summary>Lets go of the skin's file when the window closes.</summary>
    Public Sub frmAbout_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.BackgroundImage.Dispose()
    End Sub
End Class
