Module modVariables

    Public ActiveSkin As String
    ''' <summary>
    ''' Concatenated directly with file names, so it must end with a separator.
    ''' </summary>
    Public ActiveSkinPath As String
    Public SkinSavePath As String

End Module
