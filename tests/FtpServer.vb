Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' pyftpdlib, standing in for the console's FTP server, on a free port of 127.0.0.1: the user
''' Xbox (password Xbox) has Root, and the user Anonymous (password guest) has Other.
''' </summary>
Public Class FtpServer
    Implements IDisposable

    ''' <summary>
    ''' Each instance makes two new temp folders and picks its port as the fields initialise, before
    ''' New runs. The script receives them as argv[1], argv[2] and argv[3], so Xbox is rooted at
    ''' Root and Anonymous at Other.
    ''' </summary>
    Public ReadOnly Root As String = NewFolder()
    Public ReadOnly Other As String = NewFolder()
    Public ReadOnly Port As Integer = FreePort()
    Private ReadOnly server As Process

    Private Const Script As String =
        "import sys;" &
        "from pyftpdlib.authorizers import DummyAuthorizer;" &
        "from pyftpdlib.handlers import FTPHandler;" &
        "from pyftpdlib.servers import FTPServer;" &
        "a = DummyAuthorizer();" &
        "a.add_user('Xbox', 'Xbox', sys.argv[1], perm='elradfmwMT');" &
        "a.add_user('Anonymous', 'guest', sys.argv[2], perm='elradfmwMT');" &
        "FTPHandler.authorizer = a;" &
        "FTPServer(('127.0.0.1', int(sys.argv[3])), FTPHandler).serve_forever()"

    Public Sub New()
        ' Both output streams are redirected and drained asynchronously by the two Begin calls, so
        ' the Python process cannot stall on a full pipe.
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-c """ & Script & """ " & Root & " " & Other & " " & Port) With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        server.BeginErrorReadLine()
        server.BeginOutputReadLine()
        ' Waits until a TCP connection to the port succeeds, retrying every 50 ms. Once 10 seconds
        ' have passed the filter is false, and the SocketException escapes New.
        Dim started As DateTime = DateTime.Now
        Do
            Try
                Using probe As New TcpClient("127.0.0.1", Port)
                End Using
                Exit Do
            Catch ex As SocketException When DateTime.Now - started < TimeSpan.FromSeconds(10)
                Threading.Thread.Sleep(50)
            End Try
        Loop
    End Sub

    Public Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>A port of 127.0.0.1 that nothing listens on.</summary>
    Public Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        ' Binding to port 0 lets the OS choose a free port. The listener is stopped again so the
        ' Python server can bind that port.
        FreePort = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The process is waited on after Kill, so the folders are deleted only after the server
        ' has stopped.
        server.Kill()
        server.WaitForExit()
        Directory.Delete(Root, True)
        Directory.Delete(Other, True)
    End Sub
End Class
