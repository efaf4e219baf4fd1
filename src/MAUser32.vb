Imports System.Runtime.InteropServices

''' <summary>
''' The user32 calls that launching and the keyboard need.
''' </summary>
Public Class MAUser32

    <DllImport("user32.dll")>
    Public Shared Function GetForegroundWindow() As IntPtr
    End Function

    <DllImport("user32.dll")>
    Public Shared Function MoveWindow(hWnd As IntPtr, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer, bRepaint As Boolean) As Boolean
    End Function

    ''' <summary>
    ''' With uMapType 0 a virtual key code is turned into its scan code.
    ''' </summary>
    <DllImport("user32.dll")>
    Public Shared Function MapVirtualKey(uCode As Integer, uMapType As Integer) As Integer
    End Function

End Class
