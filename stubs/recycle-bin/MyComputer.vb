' Stand-in for one member of Mono's Visual Basic run-time, the one the recycle command needs:
' My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption). Under Mono it throws
' DirectoryNotFoundException for an existing file. Here My.Computer.FileSystem is shadowed by a class
' with only that DeleteFile, which moves the file into the freedesktop trash (Trash/files, with its
' Trash/info/<name>.trashinfo, under XDG_DATA_HOME, else ~/.local/share), from where the desktop can
' restore it; any other RecycleOption deletes the file. src/MoveBot40Test.vbproj compiles this file
' in only when the build does not run on Windows.
Imports System.IO

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As TrashFileSystem
            Get
                Return New TrashFileSystem()
            End Get
        End Property
    End Class

    Friend Class TrashFileSystem
        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            If recycle <> FileIO.RecycleOption.SendToRecycleBin Then
                IO.File.Delete(file)
                Return
            End If
            Dim dataHome As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
            If String.IsNullOrEmpty(dataHome) Then dataHome = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".local", "share")
            Dim files As String = Directory.CreateDirectory(Path.Combine(dataHome, "Trash", "files")).FullName
            Dim info As String = Directory.CreateDirectory(Path.Combine(dataHome, "Trash", "info")).FullName
            Dim fullPath As String = Path.GetFullPath(file)
            Dim name As String = Path.GetFileName(fullPath)
            Dim n As Integer = 1
            While IO.File.Exists(Path.Combine(info, name & ".trashinfo")) OrElse IO.File.Exists(Path.Combine(files, name))
                n += 1
                name = Path.GetFileNameWithoutExtension(fullPath) & "." & n & Path.GetExtension(fullPath)
            End While
            IO.File.WriteAllText(Path.Combine(info, name & ".trashinfo"), "[Trash Info]" & vbLf &
                "Path=" & String.Join("/", fullPath.Split("/"c).Select(AddressOf Uri.EscapeDataString)) & vbLf &
                "DeletionDate=" & Now.ToString("yyyy-MM-dd\THH:mm:ss", Globalization.CultureInfo.InvariantCulture) & vbLf)
            IO.File.Move(fullPath, Path.Combine(files, name))
        End Sub
    End Class

End Namespace
