Module modVariables

    Public ActiveSkin As String
    ''' <summary>
    ''' Concatenated directly with file names, so it must end with a separator.
    ''' </summary>
    Public ActiveSkinPath As String
    Public SkinSavePath As String

    ''' <summary>
    ''' Makes the named skin, a folder in the skins folder beside the exe, the active one.
    ''' </summary>
    Public Sub ActivateSkin(ByVal name As String)
        ActiveSkin = name
        ActiveSkinPath = System.IO.Path.Combine(Application.StartupPath, "skins", name) & System.IO.Path.DirectorySeparatorChar
    End Sub

End Module
