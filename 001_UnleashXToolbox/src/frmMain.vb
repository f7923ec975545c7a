Public Class frmMain

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The STA attribute lets the dialogs and other Windows Forms controls run on this thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(Start())
    End Sub

    ''' <summary>
    ''' Makes the default skin in the skins folder beside the exe the active one, and the temp
    ''' folder beside the exe that Skin Studio saves into; returns the main window.
    ''' </summary>
    Public Shared Function Start() As frmMain
        modVariables.ActivateSkin("Default")
        System.IO.Directory.CreateDirectory(System.IO.Path.Combine(Application.StartupPath, "temp"))
        Return New frmMain
    End Function

    Public Sub btnConfigMaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigMaker.Click
        Dim form As New frmConfigMaker
        form.Show()
    End Sub

    Public Sub btnFTPClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPClient.Click
        Dim form As New frmFTPClient
        form.Show()
    End Sub

    ''' <summary>
    ''' The studio and its preview reach each other only through DefInstance, so both open that
    ''' way; nothing else shows the preview.
    ''' </summary>
    Public Sub btnSkinStudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkinStudio.Click
        frmSkinStudio.DefInstance.Show()
        frmSkinPreview.DefInstance.Show()
    End Sub

    Public Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        Dim form As New frmOptions
        form.Show()
    End Sub

    Public Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim form As New frmAbout
        form.Show()
    End Sub

End Class
