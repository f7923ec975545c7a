''' <summary>
''' Stores the typed folder in modVariables.SkinSavePath and closes, creating the folder first when
''' absent; closing without saving sets the path to an empty string instead.
''' </summary>
Public Class frmSaveToDirectory
    Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If System.IO.Directory.Exists(txtPath.Text) Then
            modVariables.SkinSavePath = txtPath.Text
            Me.Close()

        Else
            System.IO.Directory.CreateDirectory(txtPath.Text)
            modVariables.SkinSavePath = txtPath.Text
            Me.Close()

        End If
    End Sub

    Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        modVariables.SkinSavePath = ""
        Me.Close()
    End Sub

End Class
