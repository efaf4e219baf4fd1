' Options dialog that mirrors stored user settings in its controls. On load it copies each
' My.Settings value into a checkbox, radio button or text box. On OK it checks the two numeric
' text boxes, writes every control back to the same settings and closes with an OK result, while
' Cancel closes without writing anything. The two tab-selection radio buttons are enabled only
' while the auto-select checkbox is checked, and UpdateControls keeps them in step on load and on
' each change.
Option Strict On
Option Explicit On

Public Class dlgOptions

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim intMaximumbuttontextdisplayed As UInt16
        ' TryParse leaves the value at 0 when the text is not a whole number from 0 to 65535, so
        ' the flag, not the value, tells a failure apart from a typed 0.
        Dim blnintMaximumbuttontextdisplayed As Boolean = UInt16.TryParse(txtMaximumbuttontextdisplayed.Text, intMaximumbuttontextdisplayed)
        Dim blnintMaximumbuttontextdisplayed2 As Integer
        If intMaximumbuttontextdisplayed < 0 OrElse intMaximumbuttontextdisplayed > 32767 Then
            blnintMaximumbuttontextdisplayed2 = 0
        Else
            blnintMaximumbuttontextdisplayed2 = 1
        End If

        ' VB turns True into -1 (all bits set), so And with the 0/1 range flag is nonzero only
        ' when both parsing and the range check passed; "500" gives -1 And 1 = 1 and saving goes
        ' on, while "40000" gives -1 And 0 = 0 and the dialog stays open after the warning.
        If (CInt(blnintMaximumbuttontextdisplayed) And blnintMaximumbuttontextdisplayed2) = 0 Then MsgBox("显示的最大按钮文本必须是0-32767 的数字", vbExclamation) : Exit Sub

        Dim intDnDTabActivationDelay As UInt16
        Dim blnintDnDTabActivationDelay As Boolean = UInt16.TryParse(txtDnDtabactivationdelay.Text, intDnDTabActivationDelay)
        Dim blnintDnDTabActivationDelay2 As Integer

        ' Same scheme as above, but 0 is rejected here, so the delay must be 1 to 32767.
        If intDnDTabActivationDelay < 1 OrElse intDnDTabActivationDelay > 32767 Then
            blnintDnDTabActivationDelay2 = 0
        Else
            blnintDnDTabActivationDelay2 = 1
        End If

        If (CInt(blnintDnDTabActivationDelay) And blnintDnDTabActivationDelay2) = 0 Then MsgBox("最大选项卡激活延迟必须为 1-32767 (毫秒)", vbExclamation) : Exit Sub

        ' Settings are written only after both checks pass, so a rejected entry leaves every
        ' setting unchanged.
        My.Settings.mnuSettingsOptionschkGeneralDoublekeypress = Me.chkGeneralDoublekeypress.Checked
        My.Settings.mnuSettingsOptionschkShowInTaskbar = Me.chkShowInTaskbar.Checked
        My.Settings.mnuSettingsOptionschkMinimizeOnClose = Me.chkMinimizeOnClose.Checked
        My.Settings.mnuSettingsOptionschkAutoselecttab = Me.chkAutoselecttab.Checked
        My.Settings.mnuSettingsOptionsrbtAutoselecttabOnmouseover = Me.rbtTabSelectionBrowsingOnMouseOver.Checked
        My.Settings.mnuSettingsOptionsrbtAutoselecttabOnMouseShake = Me.rbtTabSelectionBrowsingOnMouseShake.Checked
        My.Settings.mnuSettingsOptionschkAutosavefile = Me.chkAutosavefile.Checked
        My.Settings.mnuSettingsOptionschkShowWindowOnStartup = Me.chkShowWindowOnStartup.Checked
        ' The text already parsed as UInt16 above, so this conversion succeeds.
        My.Settings.txtMaximumbuttontextdisplayed = CUShort(txtMaximumbuttontextdisplayed.Text)
        My.Settings.mnuSettingsOptionstxtDnDtabactivationdelay = CUShort(txtDnDtabactivationdelay.Text)
        My.Settings.mnuHelpCheckfornewversion = Me.chkUpdates.Checked

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub dlgOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.chkGeneralDoublekeypress.Checked = My.Settings.mnuSettingsOptionschkGeneralDoublekeypress
        Me.chkShowInTaskbar.Checked = My.Settings.mnuSettingsOptionschkShowInTaskbar
        Me.chkMinimizeOnClose.Checked = My.Settings.mnuSettingsOptionschkMinimizeOnClose
        Me.chkAutoselecttab.Checked = My.Settings.mnuSettingsOptionschkAutoselecttab
        Me.rbtTabSelectionBrowsingOnMouseOver.Checked = My.Settings.mnuSettingsOptionsrbtAutoselecttabOnmouseover
        Me.rbtTabSelectionBrowsingOnMouseShake.Checked = My.Settings.mnuSettingsOptionsrbtAutoselecttabOnMouseShake
        Me.chkAutosavefile.Checked = My.Settings.mnuSettingsOptionschkAutosavefile
        Me.chkShowWindowOnStartup.Checked = My.Settings.mnuSettingsOptionschkShowWindowOnStartup
        Me.txtMaximumbuttontextdisplayed.Text = CStr(My.Settings.txtMaximumbuttontextdisplayed)
        Me.txtDnDtabactivationdelay.Text = CStr(My.Settings.mnuSettingsOptionstxtDnDtabactivationdelay)
        Me.chkUpdates.Checked = My.Settings.mnuHelpCheckfornewversion

        ' Runs after the checkbox is loaded so the radio buttons' enabled state matches the stored
        ' setting.
        UpdateControls()
    End Sub

    Private Sub chkTabSelectionBrowsing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoselecttab.CheckedChanged
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Only enables or disables the radio buttons; their checked values are kept either way and are
    ''' still saved on OK.
    ''' </summary>
    Private Sub UpdateControls()
        If chkAutoselecttab.Checked = True Then
            rbtTabSelectionBrowsingOnMouseOver.Enabled = True
            rbtTabSelectionBrowsingOnMouseShake.Enabled = True
        Else
            rbtTabSelectionBrowsingOnMouseOver.Enabled = False
            rbtTabSelectionBrowsingOnMouseShake.Enabled = False
        End If
    End Sub

End Class
