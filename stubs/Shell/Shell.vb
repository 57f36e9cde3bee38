' Stand-in for the Windows shell objects that the project makes with CreateObject: there is no
' COM here, so CreateObject finds these classes by their ProgId. Only the members called.
' Shell.Application opens a folder or a zip file (NameSpace) and copies its items (CopyHere),
' unpacking zip entries; Scripting.FileSystemObject gives a folder's subfolders and attributes.
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.InteropServices

Namespace ShellStandIn

    <ProgId("Shell.Application")>
    Public Class ShellApplication
        ''' <summary>A folder, or a zip file seen as a folder.</summary>
        Public Function [NameSpace](ByVal path As Object) As ShellFolder
            Return New ShellFolder(CStr(path))
        End Function
    End Class

    Public Class ShellFolder
        Private ReadOnly _path As String

        Friend Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function Items() As List(Of ShellFolderItem)
            Dim list As New List(Of ShellFolderItem)
            If File.Exists(_path) Then
                Using zip = ZipFile.OpenRead(_path)
                    For Each entry In zip.Entries
                        ' Only the top level of the archive, as a folder shows it.
                        Dim name = entry.FullName.Split("/"c)(0)
                        If Not list.Exists(Function(i) i.Name = name) Then list.Add(New ShellFolderItem(_path, name))
                    Next
                End Using
            Else
                For Each entry In Directory.GetFileSystemEntries(_path)
                    list.Add(New ShellFolderItem(Nothing, entry))
                Next
            End If
            Return list
        End Function

        ''' <summary>Copies an item into this folder; an item of a zip file is unpacked. vOptions is not used.</summary>
        Public Sub CopyHere(ByVal item As Object, Optional ByVal vOptions As Object = Nothing)
            Dim source = CType(item, ShellFolderItem)
            Directory.CreateDirectory(_path)
            If source.ZipPath Is Nothing Then
                Dim target = Path.Combine(_path, Path.GetFileName(source.Path))
                If Directory.Exists(source.Path) Then
                    My.Computer.FileSystem.CopyDirectory(source.Path, target, True)
                Else
                    File.Copy(source.Path, target, True)
                End If
                Return
            End If
            Using zip = ZipFile.OpenRead(source.ZipPath)
                For Each entry In zip.Entries
                    If entry.FullName = source.Name OrElse entry.FullName.StartsWith(source.Name & "/") Then
                        Dim target = Path.Combine(_path, entry.FullName.Replace("/"c, Path.DirectorySeparatorChar))
                        If entry.Name = "" Then
                            Directory.CreateDirectory(target)
                        Else
                            Directory.CreateDirectory(Path.GetDirectoryName(target))
                            entry.ExtractToFile(target, True)
                        End If
                    End If
                Next
            End Using
        End Sub
    End Class

    Public Class ShellFolderItem
        Friend ReadOnly ZipPath As String
        Public ReadOnly Property Path As String

        Friend Sub New(ByVal zipPath As String, ByVal path As String)
            Me.ZipPath = zipPath
            Me.Path = path
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return If(ZipPath Is Nothing, IO.Path.GetFileName(Path), Path)
            End Get
        End Property
    End Class

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function GetFolder(ByVal path As String) As ScriptingFolder
            If Not Directory.Exists(path) Then Throw New DirectoryNotFoundException(path)
            Return New ScriptingFolder(New DirectoryInfo(path))
        End Function
    End Class

    Public Class ScriptingFolder
        Private ReadOnly _dir As DirectoryInfo

        Friend Sub New(ByVal dir As DirectoryInfo)
            _dir = dir
        End Sub

        Public ReadOnly Property SubFolders As List(Of ScriptingFolder)
            Get
                Return _dir.GetDirectories().Select(Function(d) New ScriptingFolder(d)).ToList()
            End Get
        End Property

        Public Property Attributes As Integer
            Get
                Return CInt(_dir.Attributes)
            End Get
            Set(ByVal value As Integer)
                _dir.Attributes = CType(value, FileAttributes)
            End Set
        End Property
    End Class

End Namespace
