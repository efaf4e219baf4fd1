''' <summary>
''' Registers and releases one global hotkey for a form, built from the saved Alt, Ctrl, Shift and
''' Win flags and a saved key name. GetKeyValue parses that name case-insensitively into a Keys
''' value and falls back to Keys.Oemtilde on any parse failure. RegisterAll registers under the
''' fixed id 100, warns and returns False on failure, and UnregisterAll releases that same id from
''' the form's handle.
''' </summary>
Class MAHotKey
    Friend Const HOTKEY_ID As Integer = 100

    Public Function RegisterAll(ByVal frm As Form) As Boolean
        Dim bRet As Boolean = True

        'このメニューを起動する為のホットキー登録  
        Dim hk = New Hotkey(My.Settings.HotKeyAlt, _
                            My.Settings.HotKeyCtrl, _
                            My.Settings.HotKeyShift, _
                            My.Settings.HotKeyWin, _
                            GetKeyValue(My.Settings.HotKeyKey))

        If Not hk.AddHotKey(frm, HOTKEY_ID, hk.GetModifiers, hk.Key) Then
            MsgBox("热键 """ & hk.GetHotkeyString & "注册失败", MsgBoxStyle.Exclamation)
            bRet = False
        End If

        Return bRet
    End Function

    Public Sub UnregisterAll(ByVal frm As Form)
        'このメニューを起動する為のホットキー解除  
        Hotkey.UnregisterHotKey(frm.Handle, HOTKEY_ID)
    End Sub

    Public Shared Function GetKeyValue(ByVal key As String) As Integer
        Dim value As Integer = 0
        Try
            value = [Enum].Parse(GetType(Keys), key, True)
        Catch ex As Exception
            value = Keys.Oemtilde
        End Try

        Return value
    End Function
End Class
