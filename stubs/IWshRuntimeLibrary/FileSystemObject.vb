' Stand-in for the Windows Scripting runtime's FileSystemObject (IWshRuntimeLibrary), which does
' not exist here: only the members the program calls, doing their work over System.IO.
Namespace IWshRuntimeLibrary

    Public Enum DriveTypeConst
        UnknownType = 0
        Removable = 1
        Fixed = 2
        Remote = 3
        CDRom = 4
        RamDisk = 5
    End Enum

    Public Class FileSystemObject
        Public Function GetFolder(folderPath As String) As Folder
            If Not IO.Directory.Exists(folderPath) Then Throw New IO.DirectoryNotFoundException(folderPath)
            Return New Folder(New IO.DirectoryInfo(folderPath))
        End Function

        Public Function GetFile(filePath As String) As File
            If Not IO.File.Exists(filePath) Then Throw New IO.FileNotFoundException(filePath)
            Return New File(New IO.FileInfo(filePath))
        End Function

        Public Function GetDrive(driveSpec As String) As Drive
            Return New Drive(New IO.DriveInfo(driveSpec))
        End Function
    End Class

    Public Class FileSystemObjectClass
        Inherits FileSystemObject
    End Class

    Public Class Drive
        Private ReadOnly info As IO.DriveInfo

        Friend Sub New(di As IO.DriveInfo)
            info = di
        End Sub

        ''' <summary>The mounted drive whose root is the longest that holds the path.</summary>
        Friend Shared Function Holding(fullPath As String) As Drive
            Dim sep As Char = IO.Path.DirectorySeparatorChar, best As IO.DriveInfo = Nothing, bestRoot As String = String.Empty
            For Each di As IO.DriveInfo In IO.DriveInfo.GetDrives()
                Dim root As String = di.RootDirectory.FullName.TrimEnd(sep) & sep
                If (fullPath.TrimEnd(sep) & sep).StartsWith(root, StringComparison.OrdinalIgnoreCase) AndAlso root.Length > bestRoot.Length Then
                    best = di
                    bestRoot = root
                End If
            Next
            Return New Drive(best)
        End Function

        Public ReadOnly Property DriveType As DriveTypeConst
            Get
                If info Is Nothing Then Return DriveTypeConst.UnknownType
                Select Case info.DriveType
                    Case IO.DriveType.Removable : Return DriveTypeConst.Removable
                    Case IO.DriveType.Fixed : Return DriveTypeConst.Fixed
                    Case IO.DriveType.Network : Return DriveTypeConst.Remote
                    Case IO.DriveType.CDRom : Return DriveTypeConst.CDRom
                    Case IO.DriveType.Ram : Return DriveTypeConst.RamDisk
                    Case Else : Return DriveTypeConst.UnknownType
                End Select
            End Get
        End Property

        ''' <summary>The share a network drive is mounted from, as the mount table names it.</summary>
        Public ReadOnly Property ShareName As String
            Get
                If DriveType <> DriveTypeConst.Remote OrElse Not IO.File.Exists("/proc/mounts") Then Return String.Empty
                ' This stub takes the first field of the matching /proc/mounts line, while the
                ' real ShareName gives the share as a UNC path.
                For Each line As String In IO.File.ReadAllLines("/proc/mounts")
                    Dim fields As String() = line.Split(" "c)
                    If fields.Length > 1 AndAlso fields(1) = info.RootDirectory.FullName.TrimEnd("/"c) Then Return fields(0)
                Next
                Return String.Empty
            End Get
        End Property
    End Class

    ''' <summary>What a folder and a file have alike.</summary>
    Public MustInherit Class Item
        Protected ReadOnly info As IO.FileSystemInfo

        Friend Sub New(fsi As IO.FileSystemInfo)
            info = fsi
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return info.Name
            End Get
        End Property

        Public ReadOnly Property Path As String
            Get
                Return info.FullName
            End Get
        End Property

        Public ReadOnly Property DateCreated As Date
            Get
                Return info.CreationTime
            End Get
        End Property

        Public ReadOnly Property DateLastModified As Date
            Get
                Return info.LastWriteTime
            End Get
        End Property

        Public ReadOnly Property Drive As Drive
            Get
                Return Drive.Holding(info.FullName)
            End Get
        End Property
    End Class

    Public Class Folder
        Inherits Item

        Friend Sub New(di As IO.DirectoryInfo)
            MyBase.New(di)
        End Sub

        Public ReadOnly Property Type As String
            Get
                ' This stub always returns the English "File folder", while the real Folder.Type
                ' asks the shell for the folder's type description.
                Return "File folder"
            End Get
        End Property

        Public ReadOnly Property SubFolders As Items(Of Folder)
            Get
                Return New Items(Of Folder)(Function() DirectCast(info, IO.DirectoryInfo).GetDirectories().Select(Function(d) New Folder(d)))
            End Get
        End Property

        Public ReadOnly Property Files As Items(Of File)
            Get
                Return New Items(Of File)(Function() DirectCast(info, IO.DirectoryInfo).GetFiles().Select(Function(f) New File(f)))
            End Get
        End Property
    End Class

    Public Class File
        Inherits Item

        Friend Sub New(fi As IO.FileInfo)
            MyBase.New(fi)
        End Sub

        Public ReadOnly Property Size As Long
            Get
                Return DirectCast(info, IO.FileInfo).Length
            End Get
        End Property

        ''' <summary>"TXT File" for a.txt, plain "File" for a name without an extension.</summary>
        Public ReadOnly Property Type As String
            Get
                ' This stub builds the type from the extension alone, while the real File.Type
                ' gives the description the shell has registered for the file's type.
                If info.Extension.Length < 2 Then Return "File"
                Return info.Extension.Substring(1).ToUpper() & " File"
            End Get
        End Property
    End Class

    ''' <summary>A folder's subfolders or files in name order; reading them throws where access is denied.</summary>
    Public Class Items(Of T As Item)
        Implements IEnumerable(Of T)
        Private ReadOnly read As Func(Of IEnumerable(Of T))

        Friend Sub New(read As Func(Of IEnumerable(Of T)))
            Me.read = read
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return read().Count()
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return read().OrderBy(Function(i) i.Name, StringComparer.OrdinalIgnoreCase).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
