' Stand-in for Windows Script Host (the COM object "WScript.Shell" and its shortcuts), built into
' the launcher only when it is not built on Windows. CreateShortcut reads the .lnk file itself, in
' the published Shell Link binary format.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.IWshRuntimeLibrary

<ProgId("WScript.Shell")>
Public Class WshShell
    Implements IWshShell_Class

    Public Function CreateShortcut(PathLink As String) As Object Implements IWshShell_Class.CreateShortcut
        Return New WshShortcut(PathLink)
    End Function

End Class

''' <summary>A shortcut read from a .lnk file.</summary>
Public Class WshShortcut
    Implements IWshShortcut

    Private Const HasLinkTargetIDList As Integer = &H1
    Private Const HasLinkInfo As Integer = &H2
    Private Const HasName As Integer = &H4
    Private Const HasRelativePath As Integer = &H8
    Private Const HasWorkingDir As Integer = &H10
    Private Const HasArguments As Integer = &H20
    Private Const HasIconLocation As Integer = &H40
    Private Const IsUnicode As Integer = &H80

    Public ReadOnly Property FullName As String Implements IWshShortcut.FullName
    Public Property Arguments As String = "" Implements IWshShortcut.Arguments
    Public Property IconLocation As String = "" Implements IWshShortcut.IconLocation
    Public Property TargetPath As String = "" Implements IWshShortcut.TargetPath
    Public Property WindowStyle As Integer = 1 Implements IWshShortcut.WindowStyle
    Public Property WorkingDirectory As String = "" Implements IWshShortcut.WorkingDirectory

    Public Sub New(pathLink As String)
        FullName = Path.GetFullPath(pathLink)
        If Not File.Exists(pathLink) Then Exit Sub

        Dim data As Byte() = File.ReadAllBytes(pathLink)
        Dim flags As Integer = BitConverter.ToInt32(data, &H14)
        Dim iconIndex As Integer = BitConverter.ToInt32(data, &H38)
        WindowStyle = BitConverter.ToInt32(data, &H3C)
        Dim at As Integer = &H4C

        ' The item ID list is only skipped, so TargetPath comes from LinkInfo or the relative path
        ' alone; Windows Script Host also resolves a target that is held only in the ID list,
        ' where this stub gives an empty TargetPath.
        If (flags And HasLinkTargetIDList) <> 0 Then at += 2 + BitConverter.ToUInt16(data, at)

        If (flags And HasLinkInfo) <> 0 Then
            TargetPath = ReadLinkInfoPath(data, at)
            at += BitConverter.ToInt32(data, at)
        End If

        Dim unicode As Boolean = (flags And IsUnicode) <> 0
        Dim nameString As String = ReadString(data, at, unicode, flags And HasName)
        Dim relativePath As String = ReadString(data, at, unicode, flags And HasRelativePath)
        WorkingDirectory = ReadString(data, at, unicode, flags And HasWorkingDir)
        Arguments = ReadString(data, at, unicode, flags And HasArguments)
        IconLocation = ReadString(data, at, unicode, flags And HasIconLocation) & "," & iconIndex

        If TargetPath = "" AndAlso relativePath <> "" Then
            TargetPath = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(FullName), relativePath))
        End If
    End Sub

    ''' <summary>The local base path and the common path suffix of the LinkInfo structure.</summary>
    Private Shared Function ReadLinkInfoPath(data As Byte(), at As Integer) As String
        Dim headerSize As Integer = BitConverter.ToInt32(data, at + 4)
        If (BitConverter.ToInt32(data, at + 8) And 1) = 0 Then Return ""

        If headerSize >= &H24 Then
            Return ReadZeroTerminated(data, at + BitConverter.ToInt32(data, at + &H1C), True) &
                   ReadZeroTerminated(data, at + BitConverter.ToInt32(data, at + &H20), True)
        End If
        Return ReadZeroTerminated(data, at + BitConverter.ToInt32(data, at + &H10), False) &
               ReadZeroTerminated(data, at + BitConverter.ToInt32(data, at + &H18), False)
    End Function

    Private Shared Function ReadZeroTerminated(data As Byte(), at As Integer, unicode As Boolean) As String
        Dim size As Integer = If(unicode, 2, 1)
        Dim length As Integer = 0
        Do While data(at + length) <> 0 OrElse (unicode AndAlso data(at + length + 1) <> 0)
            length += size
        Loop
        Return If(unicode, Encoding.Unicode, Encoding.Default).GetString(data, at, length)
    End Function

    ''' <summary>A counted string of the StringData section, read only when its flag is set.</summary>
    Private Shared Function ReadString(data As Byte(), ByRef at As Integer, unicode As Boolean, present As Integer) As String
        If present = 0 Then Return ""

        Dim count As Integer = BitConverter.ToUInt16(data, at) * If(unicode, 2, 1)
        Dim text As String = If(unicode, Encoding.Unicode, Encoding.Default).GetString(data, at + 2, count)
        at += 2 + count
        Return text
    End Function

End Class

End Namespace
