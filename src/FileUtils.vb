''' <summary>
''' Checks whether a file or directory exists, and treats any path containing sysnative specially on
''' 64-bit Windows. For such a path, the nested Path helpers detect that segment and rewrite it to
''' system32. The check then runs between a DisableFsRedirection call and a RevertFsRedirection call
''' that share the state variable. Other paths are checked as given.
''' </summary>
Public Class FileUtils
    Public Shared Function FileExists(file As String) As Boolean
        Dim changed As Boolean = False
        Dim state As Int64
        Dim ret As Boolean = False
        Dim modFile As String = file
        ' Both conditions must hold, so on a 32-bit OS even a sysnative path skips the rewrite and
        ' goes straight to the plain check below.
        If Environment.Is64BitOperatingSystem AndAlso Path.ContainsSysnative(file) Then
            changed = MAShell32.DisableFsRedirection(state)
            modFile = Path.TransformSysnative(file)
            If IO.File.Exists(modFile) Then
                ret = True
            End If
            ' Revert only when the disable call reported a change, and pass back the same state it
            ' filled in.
            If changed Then
                MAShell32.RevertFsRedirection(state)
            End If
        Else
            If IO.File.Exists(modFile) Then
                ret = True
            End If
        End If
        Return ret
    End Function

    Public Shared Function DirectoryExists(file As String) As Boolean
        Dim changed As Boolean = False
        Dim state As Int64
        Dim ret As Boolean = False
        Dim modFile As String = file
        If Environment.Is64BitOperatingSystem AndAlso Path.ContainsSysnative(file) Then
            changed = MAShell32.DisableFsRedirection(state)
            modFile = Path.TransformSysnative(file)
            If IO.Directory.Exists(modFile) Then
                ret = True
            End If
            If changed Then
                MAShell32.RevertFsRedirection(state)
            End If
        Else
            If IO.Directory.Exists(modFile) Then
                ret = True
            End If
        End If
        Return ret
    End Function

    Public Class Path
        Public Shared Function TransformSysnative(path As String) As String
            If Environment.Is64BitOperatingSystem AndAlso path.ToLower.Contains("sysnative") Then
                ' The whole path is lowercased, not just the segment, so
                ' C:\Windows\Sysnative\cmd.exe becomes c:\windows\system32\cmd.exe.
                Return path.ToLower.Replace("sysnative", "system32")
            Else
                Return path
            End If
        End Function

        Public Shared Function ContainsSysnative(path As String) As Boolean
            If (path.ToLower.Contains("sysnative")) Then
                Return True
            Else
                Return False
            End If
        End Function

        Public Shared Function IsUNC(path As String) As Boolean
            If (path.StartsWith("\\")) Then
                Return True
            Else
                Return False
            End If
        End Function
    End Class
End Class
