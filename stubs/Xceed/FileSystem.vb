' Stand-in for the local file system classes of Xceed's library (Xceed.FileSystem), which is not
' served here: own code written from the toolbox's calls, over System.IO.
Imports System.IO

Namespace FileSystem

    ''' <summary>A file or folder on disk.</summary>
    Public MustInherit Class FileSystemItem

        ''' <summary>The full path, without a separator at the end (but for a root).</summary>
        Protected m_path As String

        Protected Sub New(ByVal fullPath As String)
            m_path = Path.GetFullPath(Ftp.FtpClient.LocalPath(fullPath))
            If m_path.Length > Path.GetPathRoot(m_path).Length Then m_path = m_path.TrimEnd(Path.DirectorySeparatorChar)
        End Sub

        ''' <summary>Setting it renames the item on disk.</summary>
        Public Property Name As String
            Get
                Return Path.GetFileName(m_path)
            End Get
            Set(ByVal value As String)
                Dim target As String = Path.Combine(Path.GetDirectoryName(m_path), value)
                MoveTo(target)
                m_path = target
            End Set
        End Property

        Public MustOverride ReadOnly Property FullName As String

        Public ReadOnly Property LastWriteDateTime As DateTime
            Get
                Return File.GetLastWriteTime(m_path)
            End Get
        End Property

        ''' <summary>Deletes the item; a folder goes with its contents.</summary>
        Public MustOverride Sub Delete()

        Protected MustOverride Sub MoveTo(ByVal target As String)

        Public Overrides Function ToString() As String
            Return FullName
        End Function

    End Class

    Public MustInherit Class AbstractFolder
        Inherits FileSystemItem

        Protected Sub New(ByVal fullPath As String)
            MyBase.New(fullPath)
        End Sub

        ''' <summary>Ends with a separator, so that a mask can be appended.</summary>
        Public Overrides ReadOnly Property FullName As String
            Get
                Return If(m_path.EndsWith(Path.DirectorySeparatorChar), m_path, m_path & Path.DirectorySeparatorChar)
            End Get
        End Property

        ''' <summary>The folders and files in this folder; recursive adds those below them.</summary>
        Public MustOverride Function GetItems(ByVal recursive As Boolean) As FileSystemItem()

        Public MustOverride Function CreateFolder(ByVal folderName As String) As AbstractFolder

        Public Overrides Sub Delete()
            Directory.Delete(m_path, True)
        End Sub

        Protected Overrides Sub MoveTo(ByVal target As String)
            Directory.Move(m_path, target)
        End Sub

    End Class

    Public MustInherit Class AbstractFile
        Inherits FileSystemItem

        Protected Sub New(ByVal fullPath As String)
            MyBase.New(fullPath)
        End Sub

        Public Overrides ReadOnly Property FullName As String
            Get
                Return m_path
            End Get
        End Property

        Public ReadOnly Property Size As Long
            Get
                Return New FileInfo(m_path).Length
            End Get
        End Property

        Public Overrides Sub Delete()
            File.Delete(m_path)
        End Sub

        Protected Overrides Sub MoveTo(ByVal target As String)
            File.Move(m_path, target)
        End Sub

    End Class

    Public Class DiskFolder
        Inherits AbstractFolder

        Public Sub New(ByVal fullPath As String)
            MyBase.New(fullPath)
        End Sub

        Public Overrides Function GetItems(ByVal recursive As Boolean) As FileSystemItem()
            Dim items As New List(Of FileSystemItem)
            For Each folder As String In Directory.GetDirectories(m_path)
                Dim child As New DiskFolder(folder)
                items.Add(child)
                If recursive Then items.AddRange(child.GetItems(True))
            Next
            For Each file As String In Directory.GetFiles(m_path)
                items.Add(New DiskFile(file))
            Next
            Return items.ToArray()
        End Function

        Public Overrides Function CreateFolder(ByVal folderName As String) As AbstractFolder
            Return New DiskFolder(Directory.CreateDirectory(Path.Combine(m_path, Ftp.FtpClient.LocalPath(folderName))).FullName)
        End Function

    End Class

    Public Class DiskFile
        Inherits AbstractFile

        Public Sub New(ByVal fullPath As String)
            MyBase.New(fullPath)
        End Sub

    End Class

End Namespace
