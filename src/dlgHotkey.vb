''' <summary>
''' Lets the user choose a hotkey. On load, it builds the shared mHotkey from My.Settings and copies
''' its modifier flags into the four checkboxes. Key presses in txtKey and clicks on the checkboxes
''' then edit that same Hotkey and call CheckHotkey, which shows whether Hotkey.IsAvailable accepts
''' it. Only OK writes the edited key, its modifiers and the chosen tab option back to My.Settings;
''' Cancel leaves the settings unchanged.
''' </summary>
Friend Class dlgHotkey

    Public Property mHotkey As Hotkey
    Public Property mHotkeyPrecopy As Hotkey

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        With My.Settings
            .HotKeyKey = mHotkey.GetKeyString
            .HotKeyActivateTab = cboActivateTab.SelectedItem.ToString
            .HotKeyAlt = mHotkey.AltKey
            .HotKeyCtrl = mHotkey.CtrlKey
            .HotKeyShift = mHotkey.ShiftKey
            .HotKeyWin = mHotkey.WinKey
        End With

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgHotkey_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtKey.Text = My.Settings.HotKeyKey
        cboActivateTab.SelectedItem = My.Settings.HotKeyActivateTab

        mHotkey = New Hotkey(My.Settings.HotKeyAlt, My.Settings.HotKeyCtrl, My.Settings.HotKeyShift, My.Settings.HotKeyWin, Hotkey.GetKeyValue(My.Settings.HotKeyKey))
        chkAlt.Checked = mHotkey.AltKey
        chkCtrl.Checked = mHotkey.CtrlKey
        chkShift.Checked = mHotkey.ShiftKey
        chkWin.Checked = mHotkey.WinKey

        CheckHotkey()
    End Sub

    Private Sub dlgHotkey_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' When the dialog has an owner, it copies the owner's TopMost so it is not hidden behind a
        ' topmost owner window.
        If Me.Owner IsNot Nothing Then
            Me.TopMost = Me.Owner.TopMost
        End If

    End Sub

    Private Sub txtKey_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtKey.KeyDown
        ' Suppressing the key press stops the pressed character from being typed; the box instead
        ' shows the Keys enum name of the key code.
        e.SuppressKeyPress = True
        txtKey.Text = System.Enum.GetName(GetType(Keys), e.KeyValue)
        mHotkey.Key = e.KeyValue
        CheckHotkey()
    End Sub

    ''' <summary>
    ''' A single handler serves all four checkboxes and copies every box, not just the clicked one,
    ''' so mHotkey always matches the checkboxes.
    ''' </summary>
    Private Sub Hotkey_ModifierChanged(sender As System.Object, e As System.EventArgs) Handles chkAlt.Click, chkCtrl.Click, chkShift.Click, chkWin.Click
        mHotkey.AltKey = chkAlt.Checked
        mHotkey.CtrlKey = chkCtrl.Checked
        mHotkey.ShiftKey = chkShift.Checked
        mHotkey.WinKey = chkWin.Checked

        CheckHotkey()
    End Sub

    Private Sub CheckHotkey()
        ' The status label turns red when the combination is unavailable.
        If Hotkey.IsAvailable(Me, mHotkey) Then
            lblKeyStatus.ForeColor = Color.Black
            lblKeyStatus.Text = "可用"
        Else
            lblKeyStatus.ForeColor = Color.Red
            lblKeyStatus.Text = "不可用"
        End If
    End Sub

    Private Sub chkEnableHotkey_Click(sender As System.Object, e As System.EventArgs)
        CheckHotkey()
    End Sub
End Class
