' Describes one global keyboard shortcut as four modifier flags plus a key code, and wraps the
' Win32 RegisterHotKey and UnregisterHotKey calls that bind it to a form's window handle. The
' constructors set the flags directly or by splitting a modifier mask, and GetModifiers packs them
' back into that mask for registration. RegisterAll builds the combination from the application
' settings and registers it under HOTKEY_ID, which UnregisterAll later releases, while IsAvailable
' probes a combination under a separate id.
Imports System.Runtime.InteropServices

Class Hotkey

#Region "Private members"
    'modifiers
    Private Const ALT As Integer = &H1
    Private Const CTRL As Integer = &H2
    Private Const SHIFT As Integer = &H4
    Private Const WIN As Integer = &H8

    ''' <summary>
    ''' Value of the Windows WM_HOTKEY message that a registered hotkey posts to its window.
    ''' </summary>
    Friend Const HK_MSG_ID As Integer = &H312
    ''' <summary>
    ''' RegisterAll and UnregisterAll must use this same id for the release to find the
    ''' registration.
    ''' </summary>
    Friend Const HOTKEY_ID As Integer = 100
    Private _AltKey As Boolean
    Private _CtrlKey As Boolean
    Private _ShiftKey As Boolean
    Private _WinKey As Boolean
    Private _Key As Integer
#End Region

#Region "Properties"
    Public Property AltKey As Boolean
        Get
            Return _AltKey
        End Get
        Set(value As Boolean)
            _AltKey = value
        End Set
    End Property

    Public Property CtrlKey As Boolean
        Get
            Return _CtrlKey
        End Get
        Set(value As Boolean)
            _CtrlKey = value
        End Set
    End Property

    Public Property ShiftKey As Boolean
        Get
            Return _ShiftKey
        End Get
        Set(value As Boolean)
            _ShiftKey = value
        End Set
    End Property

    Public Property WinKey As Boolean
        Get
            Return _WinKey
        End Get
        Set(value As Boolean)
            _WinKey = value
        End Set
    End Property

    Public Property Key As Integer
        Get
            Return _Key
        End Get
        Set(value As Integer)
            _Key = value
        End Set
    End Property
#End Region

#Region "Public functions"

    ''' <summary>
    ''' Returns True when Windows accepted the registration for that window handle and id.
    ''' </summary>
    <DllImport("user32.dll")>
    Public Shared Function RegisterHotKey(frmHandle As IntPtr, id As Integer, modifier As Integer, key As Integer) As Boolean
    End Function

    <DllImport("user32.dll")>
    Public Shared Function UnregisterHotKey(frmHandle As IntPtr, id As Integer) As Boolean
    End Function

    Public Sub New()
        AltKey = False
        CtrlKey = False
        ShiftKey = False
        WinKey = False
        Key = 0
    End Sub

    Public Sub New(alt As Boolean, ctrl As Boolean, shift As Boolean, win As Boolean, key As Integer)
        AltKey = alt
        CtrlKey = ctrl
        ShiftKey = shift
        WinKey = win
        Me.Key = key
    End Sub

    ''' <summary>
    ''' Splits a mask into the four flags; for example mods = 6 (CTRL 2 + SHIFT 4) gives CtrlKey and
    ''' ShiftKey True, AltKey and WinKey False, and bits above 8 are ignored.
    ''' </summary>
    Public Sub New(mods As Integer, key As Integer)
        AltKey = IsAlt(mods)
        CtrlKey = IsCtrl(mods)
        ShiftKey = IsShift(mods)
        WinKey = IsWin(mods)
        Me.Key = key
    End Sub

    Private Function IsAlt(mods As Integer) As Boolean
        If (mods And ALT) = ALT Then
            Return True
        End If

        Return False
    End Function

    Private Function IsCtrl(mods As Integer) As Boolean
        If (mods And CTRL) = CTRL Then
            Return True
        End If

        Return False
    End Function

    Private Function IsShift(mods As Integer) As Boolean
        If (mods And SHIFT) = SHIFT Then
            Return True
        End If

        Return False
    End Function

    Private Function IsWin(mods As Integer) As Boolean
        If (mods And WIN) = WIN Then
            Return True
        End If

        Return False
    End Function

    Public Function GetKeyString() As String
        Dim tempKey As String = ""

        Try
            ' Enum.GetName yields Nothing for a code that is no Keys member, so the result can be
            ' Nothing rather than a name.
            tempKey = [Enum].GetName(GetType(Keys), Key)
        Catch ex As Exception
        End Try

        Return tempKey
    End Function

    Public Function GetModifiers() As Integer
        Dim tempMods As Integer = 0

        ' Adding equals a bitwise Or here because each flag is a distinct bit; Alt and Ctrl give 1
        ' + 2 = 3.
        If AltKey Then tempMods += ALT
        If CtrlKey Then tempMods += CTRL
        If ShiftKey Then tempMods += SHIFT
        If WinKey Then tempMods += WIN

        Return tempMods
    End Function

    Public Shared Function IsAvailable(frm As Form, hkey As Hotkey) As Boolean
        Dim tempRes As Boolean = False
        ' Differs from HOTKEY_ID, so the probe does not disturb the registration RegisterAll made
        ' on the same form.
        Dim tempCode As Integer = 999

        ' A successful probe is undone at once, so True only means the combination could be
        ' registered at the moment of the call.
        If hkey.AddHotKey(frm, tempCode, hkey.GetModifiers(), hkey.Key) Then
            tempRes = True
            hkey.RemoveHotKey(frm, tempCode)
        End If

        Return tempRes
    End Function

    Public Function GetHotkeyString() As String
        ' With no modifiers the result starts with a space, such as " F5"; with Alt and Ctrl it
        ' reads "ALT+ CTRL F5".
        Return String.Format("{0} {1}", GetModifiersString(), GetKeyString())
    End Function

    Public Function GetModifiersString() As String
        Dim mods As String = ""

        If AltKey Then mods = mods & "ALT"
        If CtrlKey Then
            If Not String.IsNullOrWhiteSpace(mods) Then
                mods = mods & "+ "
            End If
            mods = mods & "CTRL"
        End If
        If ShiftKey Then
            If Not String.IsNullOrWhiteSpace(mods) Then
                mods = mods & "+ "
            End If
            mods = mods & "SHIFT"
        End If
        If WinKey Then
            If Not String.IsNullOrWhiteSpace(mods) Then
                mods = mods & "+ "
            End If
            mods = mods & "WIN"
        End If

        Return mods
    End Function

    ''' <summary>
    ''' Overloads rather than overrides Object.Equals, so it applies only when the argument is typed
    ''' as Hotkey; mHotkey must not be Nothing.
    ''' </summary>
    Public Overloads Function Equals(mHotkey As Hotkey) As Boolean
        If Me.AltKey <> mHotkey.AltKey Then Return False
        If Me.CtrlKey <> mHotkey.CtrlKey Then Return False
        If Me.ShiftKey <> mHotkey.ShiftKey Then Return False
        If Me.WinKey <> mHotkey.WinKey Then Return False
        If Me.Key <> mHotkey.Key Then Return False

        Return True
    End Function

    Public Shared Function RegisterAll(frm As Form) As Boolean
        Dim ret As Boolean = True
        Dim tHotkey As Hotkey
        ' Unparsable key names in the settings fall back to the tilde key through GetKeyValue, so
        ' a registration is always attempted.
        tHotkey = New Hotkey(My.Settings.HotKeyAlt, My.Settings.HotKeyCtrl,
                               My.Settings.HotKeyShift, My.Settings.HotKeyWin,
                               GetKeyValue(My.Settings.HotKeyKey))
        If Not tHotkey.AddHotKey(frm, HOTKEY_ID, tHotkey.GetModifiers(), tHotkey.Key) Then
            ' The user sees a warning naming the combination, and False tells the caller the
            ' hotkey is not active.
            MsgBox("热键 """ &
                   tHotkey.GetHotkeyString() & "注册失败",
                   MsgBoxStyle.Exclamation)
            ret = False
        End If

        Return ret
    End Function

    Public Shared Sub UnregisterAll(frm As Form)
        UnregisterHotKey(frm.Handle, HOTKEY_ID)
    End Sub

    Public Shared Function GetKeyValue(key As String) As Integer
        Dim tempKey As Integer = 0

        Try
            ' Parses a Keys member name ignoring case; any failure, including a Nothing or empty
            ' name, yields Keys.Oemtilde instead of an exception.
            tempKey = [Enum].Parse(GetType(Keys), key, True)
        Catch ex As Exception
            tempKey = Keys.Oemtilde
        End Try

        Return tempKey
    End Function

    ''' <summary>
    ''' Returns False when the combination is already taken.
    ''' </summary>
    Public Function AddHotKey(frm As Form, id As Integer, modifier As Integer, key As Integer) As Boolean
        ' Uses only its parameters, not this instance's flags, so callers pass GetModifiers() and
        ' Key themselves.
        Return RegisterHotKey(frm.Handle, id, modifier, key)
    End Function

    Public Function RemoveHotKey(frm As Form, id As Integer) As Boolean
        Return UnregisterHotKey(frm.Handle, id)
    End Function

#End Region

End Class
