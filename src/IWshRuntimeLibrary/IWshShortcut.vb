Imports MadAppLauncher
Imports System.Runtime.InteropServices


Namespace Global.IWshRuntimeLibrary

''' <summary>
''' Early-bound Windows Script Host shortcut. The DispIds must match the object's dispatch IDs.
''' </summary>
<ComImport()>
<Guid("F935DC23-1CF0-11D0-ADB9-00C04FD58A0B")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface IWshShortcut

    ''' <summary>
    ''' DispId 0 is the dispatch default member, so late-bound callers reading the object itself get
    ''' FullName, which is read-only here.
    ''' </summary>
    <DispId(0)>
    ReadOnly Property FullName As <MarshalAs(UnmanagedType.BStr)> String

    ''' <summary>
    ''' Because the interface is IDispatch-based, each property access goes through Invoke with this
    ''' ID, and strings cross as BSTRs.
    ''' </summary>
    <DispId(1000)>
    Property Arguments As <MarshalAs(UnmanagedType.BStr)> String

    <DispId(1003)>
    Property IconLocation As <MarshalAs(UnmanagedType.BStr)> String

    <DispId(1005)>
    Property TargetPath As <MarshalAs(UnmanagedType.BStr)> String

    ''' <summary>
    ''' WindowStyle crosses as a plain Integer with no enum, so callers supply the numeric style
    ''' code themselves.
    ''' </summary>
    <DispId(1006)>
    Property WindowStyle As Integer

    <DispId(1007)>
    Property WorkingDirectory As <MarshalAs(UnmanagedType.BStr)> String

End Interface
End Namespace
