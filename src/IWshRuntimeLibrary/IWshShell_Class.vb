Imports System.Runtime.InteropServices


Namespace Global.IWshRuntimeLibrary

''' <summary>
''' Early-bound Windows Script Host shell; only CreateShortcut is used.
''' </summary>
<ComImport()>
<Guid("F935DC21-1CF0-11D0-ADB9-00C04FD58A0B")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface IWshShell_Class

    <DispId(1002)>
    Function CreateShortcut(<MarshalAs(UnmanagedType.BStr)> PathLink As String) As <MarshalAs(UnmanagedType.IDispatch)> Object

End Interface
End Namespace
