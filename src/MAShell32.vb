' Turns files, folders and share paths into Bitmap icons for display by wrapping Shell32, user32
' and kernel32 calls. ExtractIcon reads an indexed icon through a native handle, which it converts
' and then destroys. ExtractDefaultIcon chooses by path kind among the associated icon, indexed
' extraction, an icon taken from a local temp file and explorer's icon. Most failures are
' swallowed and give a default Windows logo bitmap. DisableFsRedirection and RevertFsRedirection
' work as a pair and must receive the same state variable.
Imports System.Drawing
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices

Public Class MAShell32
    Public Declare Unicode Function PickIconDlg Lib "Shell32" Alias "PickIconDlg" (ByVal hwndOwner As Integer, _
                                                                                   ByVal lpstrFile As StringBuilder, _
                                                                                   ByVal nMaxFile As UInteger, _
                                                                                   ByRef lpdwIconIndex As Integer) As Integer

    Public Const MAX_PATH As Integer = 260             'Win APIがサポートするパス最大の長さ
    ''' <summary>
    ''' ExtractDefaultIcon returns this one shared instance as its fallback, so a caller that
    ''' disposes the result would affect later calls.
    ''' </summary>
    Public Shared ReadOnly AppDefaultIcon As Bitmap = SystemIcons.WinLogo.ToBitmap
    Public Shared ReadOnly explorerPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Windows) & "\explorer.exe"
    ''' <summary>
    ''' Computed once, when the type initializes, and then reused for every existing directory.
    ''' </summary>
    Public Shared ReadOnly explorerIcon As Bitmap = AssociatedIconBitmap(explorerPath)


    'アイコンを持っているファイルパスと、インデックスを指定し、アイコンを取り出す
    Private Declare Function ExtractIcon Lib "shell32.dll" (ByVal hInst As IntPtr, _
                                                            ByVal lpszExeFileName As String, _
                                                            ByVal nIconIndex As Integer) As IntPtr

    'アイコンを解放する。
    Private Declare Function DestroyIcon Lib "user32.dll" (handle As IntPtr) As Boolean


    Public Shared Function ExtractIcon(ByVal fileName As String) As Bitmap
        Return ExtractIcon(fileName, 0)
    End Function


    Public Shared Function ExtractIcon(ByVal fileName As String, ByVal index As Integer) As Bitmap

        ' Unlike ExtractDefaultIcon, this overload makes a new fallback bitmap on each call.
        Dim bmp As Bitmap = SystemIcons.WinLogo.ToBitmap

        fileName = Environment.ExpandEnvironmentVariables(fileName)

        If Not FileUtils.FileExists(fileName) Then
            'ファイル名なし
            Return bmp
        End If

        ' A zero module handle is passed, and the call returns zero when the file has no icon at
        ' that index.
        Dim hIcon As IntPtr = ExtractIcon(System.IntPtr.Zero, fileName, index)

        ' With no handle there is nothing to destroy, so the fallback is returned at once.
        If hIcon = 0 Then
            Return bmp
        End If

        ' ToBitmap copies the pixels into a managed bitmap, so the native handle can be released
        ' right after; a failed conversion leaves the fallback in bmp.
        Try
            bmp = Icon.FromHandle(hIcon).ToBitmap
        Catch ex As Exception

        End Try
        ' Icon.FromHandle does not take ownership of the handle, so it is destroyed here whether
        ' or not the conversion succeeded.
        DestroyIcon(hIcon)

        Return bmp
    End Function


    ''' <summary>The bitmap of the file's associated icon; the Icon itself is disposed.</summary>
    Private Shared Function AssociatedIconBitmap(fileName As String) As Bitmap
        Using fileIcon As Icon = Icon.ExtractAssociatedIcon(fileName)
            Return fileIcon.ToBitmap
        End Using
    End Function

    Public Shared Function ExtractDefaultIcon(ByVal fileName As String) As Bitmap
        ' Receives the redirection state from DisableFsRedirection and must be handed back
        ' unchanged to RevertFsRedirection.
        Dim oldValue As Long

        Dim icon As Bitmap = AppDefaultIcon

        fileName = Environment.ExpandEnvironmentVariables(fileName)

        Try
            If FileUtils.FileExists(fileName) Then

                If System.Environment.Is64BitOperatingSystem AndAlso FileUtils.Path.ContainsSysnative(fileName) Then
                    fileName = FileUtils.Path.TransformSysnative(fileName)
                    Dim bRet As Boolean = False

                    'Wowを無効にする事で、System32からWowファイルが取り出せる
                    bRet = DisableFsRedirection(oldValue)

                    Try
                        icon = AssociatedIconBitmap(fileName)
                    Finally
                        ' Redirection is per thread, so the Finally restores it even if the lookup
                        ' throws, and only if disabling actually succeeded.
                        If bRet = True Then
                            RevertFsRedirection(oldValue)
                        End If
                    End Try
                ElseIf FileUtils.Path.IsUNC(fileName) Then
                    Dim tmpFile As FileStream = Nothing
                    Try
                        Dim strExtension As String = Path.GetExtension(fileName)
                        ' On a share, files that embed icons are read directly at index 0.
                        If (strExtension.ToLower = ".exe" OrElse
                           strExtension.ToLower = ".ico" OrElse
                           strExtension.ToLower = ".icl" OrElse
                           strExtension.ToLower = ".dll") Then
                            icon = MAShell32.ExtractIcon(fileName, 0)

                        Else
                            ' Other types on a share get their icon from an empty local file of
                            ' a new name with the same extension in the temp folder, so the icon
                            ' follows the extension.
                            Dim tmpFilePath As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName & Path.GetExtension(fileName))

                            ' The stream is closed before File.Delete, and the Finally disposes it
                            ' if an exception skipped the Close.
                            tmpFile = File.Create(tmpFilePath)

                            icon = AssociatedIconBitmap(tmpFilePath)

                            tmpFile.Close()

                            File.Delete(tmpFilePath)
                        End If
                    Catch ex As Exception

                    Finally
                        If tmpFile IsNot Nothing Then
                            tmpFile.Dispose()
                        End If
                    End Try

                Else
                    icon = AssociatedIconBitmap(fileName)
                End If

            ElseIf FileUtils.DirectoryExists(fileName) Then
                ' Paths that are neither an existing file nor an existing directory keep
                ' AppDefaultIcon.
                icon = explorerIcon
            End If

        Catch ex As Exception

        End Try

        Return icon
    End Function

    ''' <summary>
    ''' Returns False on a 32-bit system or when the native call fails or throws; state only holds a
    ''' usable value when this returns True.
    ''' </summary>
    Public Shared Function DisableFsRedirection(ByRef state As Long) As Boolean
        Dim ret As Boolean = False
        If System.Environment.Is64BitOperatingSystem Then
            Try
                ret = Wow64DisableWow64FsRedirection(state)
            Catch ex As Exception

            End Try
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Call this only after DisableFsRedirection returned True, passing the same state, as
    ''' ExtractDefaultIcon does.
    ''' </summary>
    Public Shared Function RevertFsRedirection(ByRef state As Long) As Boolean
        Dim ret As Boolean = False
        If System.Environment.Is64BitOperatingSystem Then
            Try
                ret = Wow64RevertWow64FsRedirection(state)
            Catch ex As Exception

            End Try
        End If
        Return ret
    End Function

    <DllImport("kernel32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Public Shared Function Wow64DisableWow64FsRedirection(ByRef oldvalue As Long) As Boolean
    End Function

    <DllImport("kernel32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Public Shared Function Wow64RevertWow64FsRedirection(ByRef oldvalue As Long) As Boolean
    End Function

End Class
