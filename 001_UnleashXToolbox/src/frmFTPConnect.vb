''' <summary>
''' A modal dialog for FTP connection settings: the caller's values go in by reference, fill the
''' controls, and are written back only when the user confirms with OK. With userInfoOnly set, host
''' and port are locked so only the credentials can change. The skin logo is loaded on Load and
''' released on close.
''' </summary>
Public Class frmFTPConnect

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByRef hostAddress As String, ByRef hostPort As Integer, ByRef anonymousConnection As Boolean, ByRef userName As String, ByRef password As String) As DialogResult
        ' Passes False, so host and port stay editable.
        Return ShowDialog(owner, hostAddress, hostPort, anonymousConnection, userName, password, False)
    End Function

    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByRef hostAddress As String, ByRef hostPort As Integer, ByRef anonymousConnection As Boolean, ByRef userName As String, ByRef password As String, ByVal userInfoOnly As Boolean) As DialogResult
        txtHostAddress.Text = hostAddress
        ' NumericUpDown throws if hostPort is outside 0 to 65535, so the caller must pass a port
        ' in that range.
        txtPort.Value = hostPort
        ' If this changes the box, CheckedChanged fires now; the user name and password set next
        ' then overwrite its fixed values, though the fields stay disabled.
        chkAnonymous.Checked = anonymousConnection
        txtUserName.Text = userName
        txtPassword.Text = password

        If userInfoOnly = True Then
            txtHostAddress.Enabled = False
            txtPort.Enabled = False
        End If

        ' Calls the base overload and blocks until a button sets DialogResult or the form is
        ' closed.
        Dim rslt As DialogResult = Me.ShowDialog(owner)

        ' Cancel or closing the window leaves every ByRef argument as the caller passed it.
        If rslt = Windows.Forms.DialogResult.OK Then
            hostAddress = txtHostAddress.Text
            hostPort = CInt(txtPort.Value)
            anonymousConnection = chkAnonymous.Checked
            userName = txtUserName.Text
            password = txtPassword.Text
        End If

        Return rslt
    End Function

    Public Sub frmFTPConnect_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        imgLogo.Image = System.Drawing.Image.FromFile(ActiveSkinPath & "logo.jpg")
    End Sub

    ''' <summary>Each dialog is made for one showing: its logo file is let go when it closes.</summary>
    Public Sub frmFTPConnect_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        imgLogo.Image.Dispose()
    End Sub

    Public Sub chkAnonymous_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAnonymous.CheckedChanged
        If chkAnonymous.Checked Then
            txtUserName.Text = "Anonymous"
            txtPassword.Text = "guest"
            txtUserName.Enabled = False
            txtPassword.Enabled = False
        Else
            txtUserName.Enabled = True
            txtPassword.Enabled = True
        End If
    End Sub

    Public Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        ' Setting DialogResult closes the modal form and becomes ShowDialog's return value.
        DialogResult = DialogResult.Cancel
    End Sub

    Public Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        DialogResult = DialogResult.OK
    End Sub

End Class
