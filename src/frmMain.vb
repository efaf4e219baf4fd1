''' <summary>
''' The main window: the favourites bar above ten tabs of keys. The keys of the tabs are kept in
''' the open .mal file (MAConfig), the favourites in favorites.config (FavoritesBar).
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Built in Load from tbcMain; it finds the keys of a tab by the tab's Name, and it is Nothing
    ''' until Load runs.
    ''' </summary>
    Private tabButtons As TabButtonCollection
    ''' <summary>Set by File > Exit, which closes the window even when closing minimises it.</summary>
    Private exiting As Boolean = False
    ''' <summary>The key selected by a first press when a key must be pressed twice.</summary>
    Private lastPressedKey As FavoritesButton
    ''' <summary>The tab whose header the tab menu was opened on.</summary>
    Private menuTab As TabPage
    ''' <summary>The tab whose header is under a drag, selected when tmrDnDTab ticks.</summary>
    Private dndTab As TabPage
    ''' <summary>The header the pointer shakes over, its last X, direction and reversals.</summary>
    Private shakeTab As TabPage
    Private shakeX As Integer
    Private shakeDirection As Integer
    Private shakeTurns As Integer

#Region "Start and end"

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'A new version takes over the settings of the one before, once
        If Not My.Settings.UpgradeSettings Then
            My.Settings.Upgrade()
            My.Settings.UpgradeSettings = True
        End If

        Location = My.Settings.frmMain_Location
        Size = My.Settings.frmMain_Size
        scMain.SplitterDistance = My.Settings.splitterDistance1

        ' This must come before OpenStartFile, because LoadTabs reaches every key through AllKeys,
        ' which uses tabButtons.
        tabButtons = New TabButtonCollection(tbcMain)
        mnuViewAlwaysontop.Checked = My.Settings.mnuViewAlwaysontop
        mnuViewAlwayscenteronscreen.Checked = My.Settings.mnuViewAlwayscenteronscreen
        mnuViewAccessibilityFeature.Checked = My.Settings.mnuViewAccessibilityFeature
        mnuViewShowFavoritesBar.Checked = My.Settings.mnuViewShowFavoritesBar
        mnuViewShowTabNumbers.Checked = My.Settings.mnuViewShowTabNumbers
        mnuViewHideEmptyTabButtons.Checked = My.Settings.mnuViewHideEmptyTabButtons

        OpenStartFile(My.Application.CommandLineArgs)

        ' The TabPages indexer gives Nothing for a name it does not find, so a missing or stale
        ' saved name leaves the selection as it is.
        Dim tab As TabPage = tbcMain.TabPages(My.Settings.tbcMainSelectedtab)
        If tab IsNot Nothing Then tbcMain.SelectedTab = tab

        ' Every hotkey registered here is unregistered in FormClosed; the Settings menu registers
        ' them again after the hotkey dialog.
        Hotkey.RegisterAll(Me)
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The window is hidden only after it has first been shown; the hotkey message in WndProc
        ' brings it back through ShowForm.
        If Not My.Settings.mnuSettingsOptionschkShowWindowOnStartup Then HideForm()

        ' At start the result is ignored; only the Help menu item reports that no newer version
        ' exists.
        If My.Settings.mnuHelpCheckfornewversion Then Call New MACheckUpdate().CheckUpdate()
    End Sub

    ''' <summary>
    ''' Opens the first .mal file named on the command line or, without one, the last file opened.
    ''' </summary>
    Friend Sub OpenStartFile(args As IEnumerable(Of String))
        ' The extension test ignores case and skips other arguments, so for {"-x", "a.MAL",
        ' "b.mal"} the file is "a.MAL".
        Dim file As String = args.FirstOrDefault(Function(a) String.Compare(IO.Path.GetExtension(a), ".mal", True) = 0)

        ' The last file is used only while it still exists on disk.
        If file Is Nothing AndAlso IO.File.Exists(My.Settings.lastOpenFile) Then file = My.Settings.lastOpenFile

        If file Is Nothing Then
            ' Without a file, the tabs show whatever MAConfig.DS holds at this point.
            LoadTabs()
        Else
            OpenFile(file)
        End If
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'The close box minimises; File > Exit still exits
        If e.CloseReason = CloseReason.UserClosing AndAlso Not exiting AndAlso My.Settings.mnuSettingsOptionschkMinimizeOnClose Then
            ' Cancelling here also skips the saving of window settings below; they are written
            ' only when the window really closes.
            e.Cancel = True
            WindowState = FormWindowState.Minimized
            Exit Sub
        End If

        ' When the window is minimised or maximised, RestoreBounds gives its normal bounds, so the
        ' next start opens at the normal position and size.
        If WindowState = FormWindowState.Normal Then
            My.Settings.frmMain_Location = Location
            My.Settings.frmMain_Size = Size
        Else
            My.Settings.frmMain_Location = RestoreBounds.Location
            My.Settings.frmMain_Size = RestoreBounds.Size
        End If
        My.Settings.splitterDistance1 = scMain.SplitterDistance
        ' Stored by Name, because Load looks the tab up by that name.
        My.Settings.tbcMainSelectedtab = tbcMain.SelectedTab.Name
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Hotkey.UnregisterAll(Me)
    End Sub

#End Region

#Region "Window"

    Public Sub HideForm()
        Hide()
    End Sub

    Public Sub ShowForm()
        Show()
        ' Show alone does not restore a minimised window.
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        If mnuViewAlwayscenteronscreen.Checked Then CenterToScreen()
        Activate()
    End Sub

    Public Sub MovetoForeground()
        Activate()
    End Sub

    'Without the taskbar button, a minimised window is hidden until the hotkey shows it
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' A window minimised without a taskbar button would be unreachable, so it is hidden, and
        ' only ShowForm brings it back.
        If WindowState = FormWindowState.Minimized AndAlso Not My.Settings.mnuSettingsOptionschkShowInTaskbar Then HideForm()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' After ShowForm the message still goes on to the base WndProc.
        If m.Msg = Hotkey.HK_MSG_ID Then
            ShowForm()
            ' "Last used" keeps the current tab.
            If IsNumeric(My.Settings.HotKeyActivateTab) Then SelectTab(CInt(My.Settings.HotKeyActivateTab))
        End If

        MyBase.WndProc(m)
    End Sub

    ''' <summary>The digits 1 to 9 and 0 select tbp0 to tbp9, as on the keyboard.</summary>
    Private Sub SelectTab(digit As Integer)
        ' The digit 1 gives index 0, 9 gives 8, and 0 gives (0 + 9) Mod 10 = 9, the last tab.
        tbcMain.SelectedIndex = (digit + 9) Mod 10
    End Sub

    ''' <summary>
    ''' A digit selects a tab; F1 to F10 launch the favourites and the other keys the key of the
    ''' current tab with that scan code.
    ''' </summary>
    Private Sub frmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any modifier skips the handler, so Alt and Ctrl combinations reach the menus.
        If e.Modifiers <> Keys.None Then Exit Sub

        If e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 Then
            ' Keys.D0 to Keys.D9 are consecutive, so the subtraction gives the digit itself.
            SelectTab(e.KeyCode - Keys.D0)
            e.SuppressKeyPress = True
            Exit Sub
        End If

        ' The keys of tblMA carry their scan code as Tag; the favourites are searched first, so a
        ' favourite wins over a tab key with the same scan code.
        Dim sc As Integer = MAUser32.MapVirtualKey(e.KeyCode, 0)
        Dim key As FavoritesButton = FavoritesBar1.FindButtonByScanCode(sc)
        If key Is Nothing Then key = tabButtons.FindTabButtonByTab(tbcMain.SelectedTab.Name).FindButtonByScanCode(sc)
        If key Is Nothing Then Exit Sub

        e.SuppressKeyPress = True
        ' With double key press on, the first press of a key only focuses and remembers it, and a
        ' second press of the same key launches it; pressing another key moves the selection
        ' instead.
        If My.Settings.mnuSettingsOptionschkGeneralDoublekeypress AndAlso key IsNot lastPressedKey Then
            lastPressedKey = key
            key.Focus()
        Else
            ' Clearing the remembered key makes the next launch need two presses again.
            lastPressedKey = Nothing
            key.LaunchFile()
        End If
    End Sub

    'As on Windows, a menu opens by its letter only with Alt; a plain letter launches its key
    Protected Overrides Function ProcessMnemonic(charCode As Char) As Boolean
        ' Without Alt this returns False, so the plain letter goes on to KeyDown.
        Return ModifierKeys.HasFlag(Keys.Alt) AndAlso MyBase.ProcessMnemonic(charCode)
    End Function

#End Region

#Region "Keys and tabs"

    Private Function AllKeys() As IEnumerable(Of btnMA)
        ' The keys come tab by tab in the order of tbcMain.TabPages.
        Return tbcMain.TabPages.Cast(Of TabPage).SelectMany(Function(t) tabButtons.FindButtonListByTab(t.Name))
    End Function

    ''' <summary>Every tab name and key shows the open file's data.</summary>
    Private Sub LoadTabs()
        For Each tab As TabPage In tbcMain.TabPages
            Dim row As MAConfig.MATabRow = MAConfig.DS.MATab.FindBytabID(tab.Name)
            ' A tab with no row or no name gets a default name with a 1-based number, so tbp0
            ' shows "选项卡 1".
            If row Is Nothing OrElse row.IstabNameNull Then
                tab.Text = "选项卡 " & (tbcMain.TabPages.IndexOf(tab) + 1)
            Else
                tab.Text = row.tabName
            End If
        Next

        For Each key As btnMA In AllKeys()
            key.LoadProperties()
        Next
        ' This runs after every key has loaded, since it tests each key's data.
        HideEmptyKeys()
    End Sub

    Private Sub HideEmptyKeys()
        For Each key As btnMA In AllKeys()
            ' A key is hidden only when the option is on and it has no data, so turning the option
            ' off shows every key again.
            key.Visible = Not (mnuViewHideEmptyTabButtons.Checked AndAlso key.GetData Is Nothing)
        Next
    End Sub

    Private Function TabAt(location As Point) As TabPage
        For i As Integer = 0 To tbcMain.TabCount - 1
            ' GetTabRect is in tbcMain's client coordinates, so callers must pass client points;
            ' DragOver converts its screen point first.
            If tbcMain.GetTabRect(i).Contains(location) Then Return tbcMain.TabPages(i)
        Next
        Return Nothing
    End Function

    Private Sub tbcMain_MouseUp(sender As Object, e As MouseEventArgs) Handles tbcMain.MouseUp
        If e.Button <> MouseButtons.Right Then Exit Sub

        menuTab = TabAt(e.Location)
        ' menuTab stays set after the menu closes, because Rename and Sort read it when their
        ' items are clicked.
        If menuTab IsNot Nothing Then cmsTab.Show(tbcMain, e.Location)
    End Sub

    Private Sub cmsTabRename_Click(sender As Object, e As EventArgs) Handles cmsTabRename.Click
        Using dlg As New dlgTabEdit
            dlg.txtTabName.Text = menuTab.Text
            ' Cancelling changes neither the header nor the data.
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

            menuTab.Text = dlg.txtTabName.Text
            Dim row As MAConfig.MATabRow = MAConfig.DS.MATab.FindBytabID(menuTab.Name)
            ' A tab without a row gets one here, with its ID and the new name.
            If row Is Nothing Then
                MAConfig.DS.MATab.AddMATabRow(menuTab.Name, menuTab.Text)
            Else
                row.tabName = menuTab.Text
            End If
            ' Failures of the write are reported in a message box rather than thrown.
            AutoSave()
        End Using
    End Sub

    Private Sub cmsTabSort_Click(sender As Object, e As EventArgs) Handles cmsTabSortByName.Click, cmsTabSortByTarget.Click
        ' The sorted data is keyed by key Name, and each key of the tab takes the entry under its
        ' own name.
        Dim data As MATabData = New MATabData(menuTab).Sort(If(sender Is cmsTabSortByName, MATabData.SortType.ByName, MATabData.SortType.ByTarget))

        For Each key As btnMA In tabButtons.FindButtonListByTab(menuTab.Name)
            key.SetData(data.ButtonDataList(key.Name), False)
        Next
        ' Sorting can move data away from keys, so visibility is worked out again.
        HideEmptyKeys()
    End Sub

    Private Sub tbcMain_MouseMove(sender As Object, e As MouseEventArgs) Handles tbcMain.MouseMove
        If Not My.Settings.mnuSettingsOptionschkAutoselecttab Then Exit Sub

        Dim tab As TabPage = TabAt(e.Location)
        If tab Is Nothing Then Exit Sub

        ' Hovering selects the tab at once, on the first move over its header.
        If My.Settings.mnuSettingsOptionsrbtAutoselecttabOnmouseover Then
            tbcMain.SelectedTab = tab
        ElseIf My.Settings.mnuSettingsOptionsrbtAutoselecttabOnMouseShake Then
            'Count how often the pointer turns back over the same header
            If tab IsNot shakeTab Then
                ' Moving onto another header starts the count from nothing.
                shakeTab = tab
                shakeDirection = 0
                shakeTurns = 0
            ElseIf e.X <> shakeX Then
                Dim direction As Integer = Math.Sign(e.X - shakeX)
                ' The first horizontal move only sets a direction, and each reversal after it
                ' counts: at X 10, 20, 30, 20, 30 the reversals come at 20 and at the last 30, so
                ' the tab is selected on the fifth move.
                If shakeDirection <> 0 AndAlso direction <> shakeDirection Then shakeTurns += 1
                shakeDirection = direction
            End If
            shakeX = e.X

            If shakeTurns >= 2 Then
                tbcMain.SelectedTab = tab
                ' Resetting the count means two more reversals are needed before the same header
                ' selects again.
                shakeTurns = 0
            End If
        End If
    End Sub

    'While something is dragged over a header, its tab opens after the DnD tab activation delay
    Private Sub tbcMain_DragOver(sender As Object, e As DragEventArgs) Handles tbcMain.DragOver
        ' DragEventArgs carries screen coordinates, so they are turned into tbcMain's client
        ' coordinates for TabAt.
        Dim tab As TabPage = TabAt(tbcMain.PointToClient(New Point(e.X, e.Y)))
        ' The timer is left alone while the pointer stays over the same header; restarting it on
        ' every DragOver event would keep it from ever ticking.
        If tab Is dndTab Then Exit Sub

        dndTab = tab
        tmrDnDTab.Stop()
        ' No timer runs outside the headers or over the tab that is already selected.
        If tab IsNot Nothing AndAlso tab IsNot tbcMain.SelectedTab Then
            ' The delay is read afresh on each new header, so a change in the options applies to
            ' the next drag; Timer.Interval accepts only values of at least 1.
            tmrDnDTab.Interval = My.Settings.mnuSettingsOptionstxtDnDtabactivationdelay
            tmrDnDTab.Start()
        End If
    End Sub

    Private Sub tbcMain_DragLeave(sender As Object, e As EventArgs) Handles tbcMain.DragLeave
        tmrDnDTab.Stop()
        dndTab = Nothing
    End Sub

    Private Sub tmrDnDTab_Tick(sender As Object, e As EventArgs) Handles tmrDnDTab.Tick
        ' Stopped at once, so the tab is selected only once per header.
        tmrDnDTab.Stop()
        If dndTab IsNot Nothing Then tbcMain.SelectedTab = dndTab
    End Sub

#End Region

#Region "File menu"

    Private Sub mnuFileNew_Click(sender As Object, e As EventArgs) Handles mnuFileNew.Click
        ' With no file name, File > Save goes on to Save As.
        MAConfig.DS.ConfigFile = ""
        My.Settings.lastOpenFile = ""
        LoadTabs()
    End Sub

    Private Sub mnuFileOpen_Click(sender As Object, e As EventArgs) Handles mnuFileOpen.Click
        Using dlg As New OpenFileDialog With {.Filter = My.Settings.fileType}
            If dlg.ShowDialog(Me) = DialogResult.OK Then OpenFile(dlg.FileName)
        End Using
    End Sub

    ''' <summary>A file that fails to load is reported, and the keys keep the data they had.</summary>
    Friend Sub OpenFile(filename As String)
        Try
            ' If the load throws, lastOpenFile is not changed, so a broken file is not reopened at
            ' the next start; LoadTabs runs in either case.
            MAConfig.DS.ConfigFile = filename
            My.Settings.lastOpenFile = filename
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        LoadTabs()
    End Sub

    Private Sub mnuFileSave_Click(sender As Object, e As EventArgs) Handles mnuFileSave.Click
        If String.IsNullOrEmpty(MAConfig.DS.ConfigFile) Then
            ' PerformClick runs the Save As handler, which asks for a name.
            mnuFileSaveAs.PerformClick()
            Exit Sub
        End If

        Try
            MAConfig.DS.Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub mnuFileSaveAs_Click(sender As Object, e As EventArgs) Handles mnuFileSaveAs.Click
        Using dlg As New SaveFileDialog With {.Filter = My.Settings.fileType}
            If dlg.ShowDialog(Me) = DialogResult.OK Then SaveFileAs(dlg.FileName)
        End Using
    End Sub

    Friend Sub SaveFileAs(filename As String)
        Try
            MAConfig.DS.SaveAs(filename)
            ' lastOpenFile changes only after SaveAs has succeeded.
            My.Settings.lastOpenFile = filename
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub AutoSave()
        Try
            MAConfig.DS.AutoSave()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub mnuFileExit_Click(sender As Object, e As EventArgs) Handles mnuFileExit.Click
        ' The flag makes FormClosing skip minimise-on-close, so the window really closes.
        exiting = True
        Close()
    End Sub

#End Region

#Region "View menu"

    Private Sub mnuViewAlwaysontop_CheckedChanged(sender As Object, e As EventArgs) Handles mnuViewAlwaysontop.CheckedChanged
        My.Settings.mnuViewAlwaysontop = mnuViewAlwaysontop.Checked
        ' The setting and the window state change together, and the button dialog copies TopMost
        ' from this window when it is shown.
        TopMost = mnuViewAlwaysontop.Checked
    End Sub

    Private Sub mnuViewAlwayscenteronscreen_CheckedChanged(sender As Object, e As EventArgs) Handles mnuViewAlwayscenteronscreen.CheckedChanged
        My.Settings.mnuViewAlwayscenteronscreen = mnuViewAlwayscenteronscreen.Checked
        ' Unchecking leaves the window where it is.
        If mnuViewAlwayscenteronscreen.Checked Then CenterToScreen()
    End Sub

    Private Sub mnuViewAccessibilityFeature_CheckedChanged(sender As Object, e As EventArgs) Handles mnuViewAccessibilityFeature.CheckedChanged
        My.Settings.mnuViewAccessibilityFeature = mnuViewAccessibilityFeature.Checked
        FavoritesBar1.AccessibilityFeatureChanged()
        For Each key As btnMA In AllKeys()
            key.AccessibilityFeatureChanged()
        Next
    End Sub

    Private Sub mnuViewShowFavoritesBar_CheckedChanged(sender As Object, e As EventArgs) Handles mnuViewShowFavoritesBar.CheckedChanged
        My.Settings.mnuViewShowFavoritesBar = mnuViewShowFavoritesBar.Checked
        ' Collapsing the splitter's first panel hides the favourites bar and gives its space to
        ' the tabs.
        scMain.Panel1Collapsed = Not mnuViewShowFavoritesBar.Checked
    End Sub

    Private Sub mnuViewShowTabNumbers_CheckedChanged(sender As Object, e As EventArgs) Handles mnuViewShowTabNumbers.CheckedChanged
        My.Settings.mnuViewShowTabNumbers = mnuViewShowTabNumbers.Checked
        tbcMain.ShowTabNumbers = mnuViewShowTabNumbers.Checked
    End Sub

    Private Sub mnuViewHideEmptyTabButtons_CheckedChanged(sender As Object, e As EventArgs) Handles mnuViewHideEmptyTabButtons.CheckedChanged
        My.Settings.mnuViewHideEmptyTabButtons = mnuViewHideEmptyTabButtons.Checked
        ' Runs for both states of the item, so unchecking shows the empty keys again.
        HideEmptyKeys()
    End Sub

    Private Sub mnuViewRefreshIcons_Click(sender As Object, e As EventArgs) Handles mnuViewRefreshIcons.Click
        ' The favourites bar and every tab key read their icons again.
        FavoritesBar1.RefreshIcons()
        For Each key As btnMA In AllKeys()
            key.RefreshIcon()
        Next
    End Sub

#End Region

#Region "Settings and Help menus"

    Private Sub mnuSettingsHotkey_Click(sender As Object, e As EventArgs) Handles mnuSettingsHotkey.Click
        Using dlg As New dlgHotkey
            ' Cancelling keeps the hotkeys as they are registered.
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        End Using

        ' The old hotkeys are unregistered before the new settings are registered.
        Hotkey.UnregisterAll(Me)
        Hotkey.RegisterAll(Me)
    End Sub

    Private Sub mnuSettingsOptions_Click(sender As Object, e As EventArgs) Handles mnuSettingsOptions.Click
        Using dlg As New dlgOptions
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        End Using

        'The maximum button text may have changed
        FavoritesBar1.LoadProperties()
        ' Each key loads its properties again, so its text follows the new options.
        For Each key As btnMA In AllKeys()
            key.LoadProperties()
        Next
    End Sub

    Private Sub mnuHelpCheckfornewversion_Click(sender As Object, e As EventArgs) Handles mnuHelpCheckfornewversion.Click
        ' CheckUpdate returns False when no newer version is found, and only then does this menu
        ' item report that the version in use is the latest.
        If Not New MACheckUpdate().CheckUpdate() Then MsgBox("您使用的已是最新版本。", MsgBoxStyle.Information)
    End Sub

    Private Sub mnuHelpLicense_Click(sender As Object, e As EventArgs) Handles mnuHelpLicense.Click
        Using dlg As New dlgLicense
            dlg.ShowDialog(Me)
        End Using
    End Sub

#End Region

End Class
