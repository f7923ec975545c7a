' Stand-in for the licence check of Xceed's FTP library (Xceed.Ftp.Licenser): the maker's key
' check stays in force. It keeps the key it is given, accepts none, and so the client refuses at
' its first use.

Namespace Ftp

    Public NotInheritable Class Licenser

        ''' <summary>The key the program sets; no key is accepted.</summary>
        Public Shared Property LicenseKey As String

        ''' <summary>Lets a test's own call use the client; the program never sets it.</summary>
        Public Shared Property AllowedForTests As Boolean

        Friend Shared Sub Check()
            If Not AllowedForTests Then
                Throw New System.ComponentModel.LicenseException(GetType(FtpClient), Nothing,
                    "The license key '" & LicenseKey & "' is not valid: FTP Client for .NET is not licensed.")
            End If
        End Sub

    End Class

End Namespace
