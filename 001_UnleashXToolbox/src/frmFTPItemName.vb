Public Class frmFTPItemName

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Asks for the name of a new or renamed item: the box starts with the name given, and on OK
    ''' the typed name is written back; on Cancel the caller's name stays.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByVal message As String, ByRef name As String) As DialogResult
        lblMessage.Text = message
        txtName.Text = name

        Dim rslt As DialogResult = Me.ShowDialog(owner)

        If rslt = Windows.Forms.DialogResult.OK Then
            name = txtName.Text
        End If

        Return rslt
    End Function

    Public Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        DialogResult = DialogResult.OK
    End Sub

    Public Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
