''' <summary>The window, the View menu, the hotkey and the options.</summary>
Public Class WindowTests
    Inherits Ui

    ''' <summary>
    ''' Builds a hotkey message from Hotkey.HK_MSG_ID and HOTKEY_ID and calls Main's WndProc with it
    ''' directly, then Pump runs queued UI work so the assertions that follow see its effects.
    ''' </summary>
    Private Sub SendHotkey()
        Call_(Main, "WndProc", Message.Create(Main.Handle, Hotkey.HK_MSG_ID, New IntPtr(Hotkey.HOTKEY_ID), IntPtr.Zero))
        Pump()
    End Sub

    <Fact>
    Public Sub ViewItemsTakeEffectAndAreKeptInTheirSettings()
        ' Only btnMAQ has text, so btnMAW stays empty, which the accessibility and hide-empty
        ' checks depend on.
        Settings.lastOpenFile = WriteMal("view.mal", {"tbp0", "btnMAQ", "Run", "/bin/true", "", ""})
        Start()
        ' The window starts topmost here, so one click turns that off and clears the matching
        ' setting.
        Assert.True(Main.TopMost)

        Main.mnuViewAlwaysontop.PerformClick()
        Assert.False(Main.TopMost)
        Assert.False(Settings.mnuViewAlwaysontop)

        ' With the accessibility feature on, an empty key shows its letter ("W") and a favourites
        ' button shows its function key, while a key with its own text ("Run") keeps it.
        Main.mnuViewAccessibilityFeature.PerformClick()
        Assert.Equal("W", Key(0, "btnMAW").ButtonText)
        Assert.Equal("F4", Main.FavoritesBar1.FavoritesButtonF4.ButtonText)
        Assert.Equal("Run", Key(0, "btnMAQ").ButtonText)

        Main.mnuViewShowFavoritesBar.PerformClick()
        Assert.True(Main.scMain.Panel1Collapsed)
        Assert.False(Settings.mnuViewShowFavoritesBar)

        Main.mnuViewShowTabNumbers.PerformClick()
        Assert.True(Main.tbcMain.ShowTabNumbers)

        ' Hiding empty buttons is a toggle, so the second click makes btnMAW visible again.
        Main.mnuViewHideEmptyTabButtons.PerformClick()
        Assert.False(Key(0, "btnMAW").Visible)
        Assert.True(Key(0, "btnMAQ").Visible)
        Main.mnuViewHideEmptyTabButtons.PerformClick()
        Assert.True(Key(0, "btnMAW").Visible)
    End Sub

    <Fact>
    Public Sub AutohideHidesTheWindowAfterALaunchAndTheHotkeyShowsItCentred()
        Settings.lastOpenFile = WriteMal("hide.mal", {"tbp0", "btnMAQ", "Run", "/bin/true", "", ""})
        Start()
        ' Moving the window to the corner first means a centred result can only come from the
        ' hotkey.
        Main.Location = New Point(0, 0)
        Main.mnuViewAutohide.PerformClick()

        ' With autohide on, launching a key hides the window.
        Key(0, "btnMAQ").btnKey.PerformClick()
        Assert.False(Main.Visible)

        SendHotkey()
        Assert.True(Main.Visible)
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The window must come back horizontally centred in the working area, give or take 2
        ' pixels; for an area 1920 wide and a window 800 wide, Left must fall between 558 and 562.
        Assert.InRange(Main.Left, area.Left + (area.Width - Main.Width) \ 2 - 2, area.Left + (area.Width - Main.Width) \ 2 + 2)
    End Sub

    ''' <summary>
    ''' Tab "3" selects index 2 and "0" selects index 9, while "Last used" keeps index 4, the tab
    ''' selected before minimising.
    ''' </summary>
    <Theory>
    <InlineData("3", 2)>
    <InlineData("0", 9)>
    <InlineData("Last used", 4)>
    Public Sub HotkeyShowsTheWindowOnTheNamedTab(activate As String, selected As Integer)
        Settings.HotKeyActivateTab = activate
        Start()
        Main.tbcMain.SelectedIndex = 4
        Main.WindowState = FormWindowState.Minimized

        SendHotkey()

        Assert.Equal(FormWindowState.Normal, Main.WindowState)
        Assert.Equal(selected, Main.tbcMain.SelectedIndex)
    End Sub

    <Fact>
    Public Sub HotkeyIsRegisteredAgainAfterTheHotkeyDialog()
        Start()
        ' before is the combination Main holds once started, so it counts as unavailable; after is
        ' the Alt+F12 combination the dialog will pick.
        Dim before As New Hotkey(False, True, False, False, Keys.Oemtilde)
        Dim after As New Hotkey(True, False, False, False, Keys.F12)
        Assert.False(Hotkey.IsAvailable(Main, before))
        OnNextDialog(Sub(f)
                         Dim dialog As dlgHotkey = CType(f, dlgHotkey)
                         dialog.chkCtrl.Checked = False
                         dialog.chkAlt.Checked = True
                         ' The handlers are called directly after the controls change, so the
                         ' dialog recomputes the combination and its status label.
                         Call_(dialog, "Hotkey_ModifierChanged", dialog.chkAlt, EventArgs.Empty)
                         Call_(dialog, "txtKey_KeyDown", dialog.txtKey, New KeyEventArgs(Keys.F12))
                         Assert.Equal("可用", dialog.lblKeyStatus.Text)
                         dialog.OK_Button.PerformClick()
                     End Sub)

        Main.mnuSettingsHotkey.PerformClick()

        Assert.Equal("F12", Settings.HotKeyKey)
        ' After OK, Main holds the new combination and has released the old one.
        Assert.False(Hotkey.IsAvailable(Main, after))
        Assert.True(Hotkey.IsAvailable(Main, before))
    End Sub

    <Fact>
    Public Sub ATakenHotkeyIsRefusedWithAMessage()
        Dim other As New Form()
        ' Another window registers Ctrl+Oemtilde (modifier 2, id 7) first, so Main's own
        ' registration at start is refused; AnswerMessage answers the message box with OK and
        ' returns its text.
        Assert.True(Hotkey.RegisterHotKey(other.Handle, 7, 2, Keys.Oemtilde))
        Try
            Dim message As Func(Of String) = AnswerMessage(DialogResult.OK)
            Start()
            Assert.Contains("CTRL Oemtilde", message())
        Finally
            ' Releasing the combination in Finally leaves it free for the tests that follow, even
            ' if an assertion fails.
            Hotkey.UnregisterHotKey(other.Handle, 7)
            other.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CloseBoxMinimisesInsteadOfClosingAndExitCloses()
        Start()

        ' By default the close box does not dispose the form, and only the Exit menu item does.
        Main.Close()
        Pump()
        Assert.False(Main.IsDisposed)

        Main.mnuFileExit.PerformClick()
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub OptionsTakeEffectAfterOk()
        Settings.lastOpenFile = WriteMal("opts.mal", {"tbp0", "btnMAQ", "Launcher", "/bin/true", "", ""})
        Start()
        OnNextDialog(Sub(f)
                         Dim dialog As dlgOptions = CType(f, dlgOptions)
                         ' A limit of 3 shortens "Launcher" to "Lau...", and turning off
                         ' minimise-on-close lets Close dispose the form.
                         dialog.txtMaximumbuttontextdisplayed.Text = "3"
                         dialog.chkMinimizeOnClose.Checked = False
                         dialog.OK_Button.PerformClick()
                     End Sub)

        Main.mnuSettingsOptions.PerformClick()

        Assert.Equal("Lau...", Key(0, "btnMAQ").ButtonText)
        Main.Close()
        Pump()
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub HiddenOnStartupWhenTheOptionIsOff()
        Settings.mnuSettingsOptionschkShowWindowOnStartup = False
        Start()

        Assert.False(Main.Visible)
    End Sub

    <Fact>
    Public Sub LocationSizeAndSplitterAreKeptAcrossStarts()
        ' Centring is off, so the second Start places the window at the kept location and does not
        ' centre it.
        Settings.mnuViewAlwayscenteronscreen = False
        Start()
        Main.Location = New Point(40, 30)
        Main.Size = New Size(900, 450)
        Main.scMain.SplitterDistance = 120
        Main.mnuFileExit.PerformClick()

        Start()

        Assert.Equal(New Point(40, 30), Main.Location)
        Assert.Equal(New Size(900, 450), Main.Size)
        Assert.Equal(120, Main.scMain.SplitterDistance)
    End Sub

End Class
