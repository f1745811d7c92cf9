' Stand-in for the Windows Script Runtime's Scripting.FileSystemObject (COM, ProgId "Scripting.FileSystemObject"), over
' System.IO. Only the members the program calls: GetDriveName, GetDrive(...).IsReady/FreeSpace and GetFolder(...).Size.
' A drive here is the mounted file system that holds the path.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        ''' <summary>The root of the mounted drive holding Path ("" for a relative path).</summary>
        Public Function GetDriveName(Path As String) As String
            Dim full As String = Path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.Path.IsPathRooted(full) Then Return ""
            Dim best As String = IO.Path.GetPathRoot(full)
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Dim root As String = d.Name.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
                If (full & IO.Path.DirectorySeparatorChar).StartsWith(root, StringComparison.OrdinalIgnoreCase) AndAlso d.Name.Length > best.Length Then best = d.Name
            Next
            Return best
        End Function

        Public Function GetDrive(DriveSpec As String) As Drive
            Return New Drive(New DriveInfo(DriveSpec))
        End Function

        Public Function GetFolder(FolderPath As String) As Folder
            Return New Folder(New DirectoryInfo(FolderPath))
        End Function
    End Class

    Public Class Drive
        Private ReadOnly Info As DriveInfo

        Friend Sub New(info As DriveInfo)
            Me.Info = info
        End Sub

        Public ReadOnly Property IsReady As Boolean
            Get
                Return Info.IsReady
            End Get
        End Property

        ''' <summary>Bytes free for the user on the drive.</summary>
        Public ReadOnly Property FreeSpace As Long
            Get
                Return Info.AvailableFreeSpace
            End Get
        End Property
    End Class

    Public Class Folder
        Private ReadOnly Info As DirectoryInfo

        Friend Sub New(info As DirectoryInfo)
            Me.Info = info
        End Sub

        ''' <summary>Bytes of all the files in the folder and its subfolders.</summary>
        Public ReadOnly Property Size As Long
            Get
                Dim total As Long = 0
                For Each f As FileInfo In Info.GetFiles("*", SearchOption.AllDirectories)
                    total += f.Length
                Next
                Return total
            End Get
        End Property
    End Class

End Namespace
