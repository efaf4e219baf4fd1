''' <summary>Launching, assigning and editing keys of both kinds.</summary>
Public Class KeyTests
    Inherits Ui

    ''' <summary>
    ''' Writes the keys into a .mal file in the test folder and makes it the last open file, so the
    ''' main window loads those keys when it starts.
    ''' </summary>
    Private Function StartWith(ParamArray keys()() As String) As frmMain
        Settings.lastOpenFile = WriteMal("keys.mal", keys)
        Return Start()
    End Function

    ''' <summary>
    ''' Calls the private drop handler directly. The allowed effects are All, and the chosen effect
    ''' is Copy unless a move is asked for.
    ''' </summary>
    Private Shared Sub Drop(target As FavoritesButton, data As DataObject, Optional effect As DragDropEffects = DragDropEffects.Copy)
        Call_(target, "btnKey_DragDrop", target.btnKey, New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, effect))
    End Sub

    <Fact>
    Public Sub ClickingAKeyRunsItsProgramWithArgumentsInItsStartFolder()
        Dim program As String = Script("run.sh")
        StartWith({"tbp0", "btnMAQ", "Run", program, "one two", Dir})

        ' run.sh appends "$* @ $(pwd)" to its log, so "one two @ Dir" shows both the arguments and
        ' the start folder used.
        Key(0, "btnMAQ").btnKey.PerformClick()

        Assert.Equal("one two @ " & Dir, WaitForFile(program & ".log"))
    End Sub

    <Fact>
    Public Sub DroppedFileBecomesAKeyAndIsSavedWithAutosave()
        ' The file holds only tab tbp0. The drop onto tab 2 is expected to add a tbp2 tab row to
        ' the saved file along with the key row.
        StartWith({"tbp0", "btnMAQ", "Run", "/bin/true", "", ""})
        Dim program As String = Script("tool.sh")

        Drop(Key(2, "btnMAD"), New DataObject(DataFormats.FileDrop, New String() {program}))

        ' The key is named after the dropped file without its extension, and its start folder
        ' becomes the file's folder.
        Assert.Equal("tool", Key(2, "btnMAD").ButtonText)
        Dim saved As New MAConfig()
        saved.ReadXml(Settings.lastOpenFile)
        Dim row As MAConfig.MAButtonRow = saved.MAButton.FindBytabIDbuttonID("tbp2", "btnMAD")
        Assert.Equal(program, row.fileName)
        Assert.Equal(Dir, row.workingDirectory)
        Assert.NotNull(saved.MATab.FindBytabID("tbp2"))
    End Sub

    <Fact>
    Public Sub WithoutAutosaveAChangeStaysInMemoryUntilSaved()
        Settings.mnuSettingsOptionschkAutosavefile = False
        StartWith({"tbp0", "btnMAQ", "Run", "/bin/true", "", ""})
        ' The file text is captured before the drop, so an unchanged file afterwards shows nothing
        ' was written while the in-memory MAConfig.DS already holds the new row.
        Dim before As String = IO.File.ReadAllText(Settings.lastOpenFile)

        Drop(Key(0, "btnMAW"), New DataObject(DataFormats.FileDrop, New String() {Script("tool.sh")}))

        Assert.Equal(before, IO.File.ReadAllText(Settings.lastOpenFile))
        Assert.NotNull(MAConfig.DS.MAButton.FindBytabIDbuttonID("tbp0", "btnMAW"))
    End Sub

    <Fact>
    Public Sub DraggingAKeyOntoAnotherSwapsThemAndCopiesWithCtrl()
        StartWith({"tbp0", "btnMAQ", "First", "/bin/true", "", ""}, {"tbp0", "btnMAW", "Second", "/bin/false", "", ""})

        ' A Move drop swaps the two keys' contents.
        Drop(Key(0, "btnMAW"), New DataObject(Key(0, "btnMAQ")), DragDropEffects.Move)
        Assert.Equal("Second", Key(0, "btnMAQ").ButtonText)
        Assert.Equal("First", Key(0, "btnMAW").ButtonText)

        ' KeyState 8 is the Ctrl bit, and while Ctrl is held DragEnter is expected to offer Copy
        ' instead of a swap.
        Dim ctrl As New DragEventArgs(New DataObject(Key(0, "btnMAQ")), 8, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Call_(Key(0, "btnMAE"), "btnKey_DragEnter", Key(0, "btnMAE").btnKey, ctrl)
        Assert.Equal(DragDropEffects.Copy, ctrl.Effect)
        ' Key Q holds "Second" after the swap, and a Copy drop gives E the same data while Q keeps
        ' it.
        Drop(Key(0, "btnMAE"), New DataObject(Key(0, "btnMAQ")))
        Assert.Equal("Second", Key(0, "btnMAE").ButtonText)
        Assert.Equal("Second", Key(0, "btnMAQ").ButtonText)
    End Sub

    <Fact>
    Public Sub AKeyDraggedOntoAFavouriteIsCopiedAndSavedInFavoritesConfig()
        StartWith({"tbp0", "btnMAQ", "First", "/bin/true", "", ""})
        ' Favourites are saved to FavoritesConfig's own file, so the test reads that file back
        ' rather than the .mal.
        Dim favourite As FavoritesButton = Main.FavoritesBar1.FavoritesButtonF2

        Drop(favourite, New DataObject(Key(0, "btnMAQ")))

        Assert.Equal("First", favourite.ButtonText)
        Assert.Equal("First", Key(0, "btnMAQ").ButtonText)
        Dim saved As New FavoritesConfig()
        saved.ReadXml(FavoritesConfig.DS.ConfigFile)
        Assert.Equal("/bin/true", saved.FavoritesButton.FindBybuttonID("FavoritesButtonF2").fileName)
    End Sub

    <Fact>
    Public Sub AltEnterEditsTheKeyThroughTheDialog()
        StartWith({"tbp0", "btnMAQ", "Old", "/bin/true", "", ""})
        ' Registered before the key press because the edit dialog is modal; the handler runs
        ' inside the dialog's message loop.
        OnNextDialog(Sub(f)
                         Dim dialog As dlgButtonEdit = CType(f, dlgButtonEdit)
                         Assert.Equal("Old", dialog.txtName.Text)
                         Assert.Equal(dialog.Cancel_Button.Size, dialog.OK_Button.Size)
                         dialog.txtName.Text = "New"
                         dialog.txtArguments.Text = "-x"
                         ' The combo's index stands for the ProcessWindowStyle value, as the later
                         ' cast of row.windowStyle shows.
                         dialog.cboWindowstyle.SelectedIndex = ProcessWindowStyle.Maximized
                         dialog.WindowStyleEx = WS_STYLEEX.TopRight
                         dialog.chkRunasadmin.Checked = True
                         ' After this click the icon file is expected to become the key's target,
                         ' /bin/true.
                         dialog.btnChangeIcon.PerformClick()
                         dialog.OK_Button.PerformClick()
                     End Sub)

        ' Alt+Enter is passed as one key value combining Enter with the Alt modifier.
        Call_(Key(0, "btnMAQ"), "btnKey_KeyDown", Nothing, New KeyEventArgs(Keys.Enter Or Keys.Alt))

        Dim row As MAConfig.MAButtonRow = MAConfig.DS.MAButton.FindBytabIDbuttonID("tbp0", "btnMAQ")
        Assert.Equal("New", Key(0, "btnMAQ").ButtonText)
        Assert.Equal("-x", row.arguments)
        Assert.Equal(ProcessWindowStyle.Maximized, CType(row.windowStyle, ProcessWindowStyle))
        Assert.Equal(WS_STYLEEX.TopRight, CType(row.windowStyleEx, WS_STYLEEX))
        Assert.True(row.runAsAdmin)
        Assert.Equal("/bin/true", row.iconFile)
    End Sub

    <Fact>
    Public Sub EditDialogKeepsItsFieldsWhenTheDelayIsNotANumber()
        StartWith({"tbp0", "btnMAQ", "Old", "/bin/true", "", ""})
        ' The message box appears only after OK is clicked inside the dialog, so its answer is set
        ' up there, just before the click.
        Dim message As Func(Of String) = Nothing
        OnNextDialog(Sub(f)
                         Dim dialog As dlgButtonEdit = CType(f, dlgButtonEdit)
                         dialog.txtName.Text = "New"
                         dialog.txtWindowmovedelay.Text = "soon"
                         message = AnswerMessage(DialogResult.OK)
                         dialog.OK_Button.PerformClick()
                         ' The dialog still being visible shows that OK was refused because the
                         ' delay is not a number; Cancel then closes it, so the key keeps "Old".
                         Assert.True(dialog.Visible)
                         dialog.Cancel_Button.PerformClick()
                     End Sub)

        Key(0, "btnMAQ").cmsKeyEdit.PerformClick()

        Assert.Contains("窗口移动延迟", message())
        Assert.Equal("Old", Key(0, "btnMAQ").ButtonText)
    End Sub

    <Fact>
    Public Sub DeleteKeyAsksFirstAndDeletesOnlyOnYes()
        StartWith({"tbp0", "btnMAQ", "Doomed", "/bin/true", "", ""})
        Dim deleteKey As New KeyEventArgs(Keys.Delete)

        ' The same KeyEventArgs is used twice. On No the key must keep its text, and only the Yes
        ' answer deletes both the button text and the data row.
        AnswerMessage(DialogResult.No)
        Call_(Key(0, "btnMAQ"), "btnKey_KeyDown", Nothing, deleteKey)
        Assert.Equal("Doomed", Key(0, "btnMAQ").ButtonText)

        Dim question As Func(Of String) = AnswerMessage(DialogResult.Yes)
        Call_(Key(0, "btnMAQ"), "btnKey_KeyDown", Nothing, deleteKey)
        Assert.Contains("Doomed", question())
        Assert.Equal("", Key(0, "btnMAQ").ButtonText)
        Assert.Null(MAConfig.DS.MAButton.FindBytabIDbuttonID("tbp0", "btnMAQ"))
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboard()
        StartWith({"tbp0", "btnMAQ", "Moved", "/bin/true", "-a", ""})

        ' Another X client owns the clipboard with only a URI list, and pasting that onto a key is
        ' expected to leave the key empty.
        OfferUriListAsAnotherProgram("file://" & Script("other.sh"))
        Key(0, "btnMAE").cmsKeyPaste.PerformClick()
        Assert.Equal("", Key(0, "btnMAE").ButtonText)

        Key(0, "btnMAQ").cmsKeyCopy.PerformClick() ' takes the clipboard back from the other program
        Key(1, "btnMAP").cmsKeyPaste.PerformClick()
        Assert.Equal("Moved", Key(1, "btnMAP").ButtonText)
        ' The arguments survive the paste, so the whole button data goes through the clipboard,
        ' not just its text.
        Assert.Equal("-a", Key(1, "btnMAP").GetData.arguments)

        Key(0, "btnMAQ").cmsKeyCut.PerformClick()
        ' Cut clears the source key's data, and the paste onto favourite F1 still gets it.
        Assert.Null(Key(0, "btnMAQ").GetData)
        Main.FavoritesBar1.FavoritesButtonF1.cmsKeyPaste.PerformClick()
        Assert.Equal("Moved", Main.FavoritesBar1.FavoritesButtonF1.ButtonText)

        ' A plain file-drop list on the clipboard pastes as a key named after the file without its
        ' extension.
        Clipboard.SetFileDropList(New Specialized.StringCollection From {Script("copied.sh")})
        Key(0, "btnMAW").cmsKeyPaste.PerformClick()
        Assert.Equal("copied", Key(0, "btnMAW").ButtonText)
    End Sub

    ''' <summary>
    ''' Xlib calls let the test hold the clipboard as a separate X client on a display connection of
    ''' its own.
    ''' </summary>
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (display As IntPtr) As IntPtr
    Private Declare Function XCreateSimpleWindow Lib "libX11.so.6" (display As IntPtr, parent As IntPtr, x As Integer, y As Integer, width As Integer, height As Integer, border As Integer, borderColour As IntPtr, background As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (display As IntPtr, name As String, onlyIfExists As Boolean) As Long
    Private Declare Function XSetSelectionOwner Lib "libX11.so.6" (display As IntPtr, selection As Long, owner As IntPtr, time As IntPtr) As Integer
    Private Declare Function XPending Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XNextEvent Lib "libX11.so.6" (display As IntPtr, xEvent As Long()) As Integer
    Private Declare Function XChangeProperty Lib "libX11.so.6" (display As IntPtr, window As Long, [property] As Long, type As Long, format As Integer, mode As Integer, data As Byte(), count As Integer) As Integer
    Private Declare Function XSendEvent Lib "libX11.so.6" (display As IntPtr, window As Long, propagate As Boolean, mask As IntPtr, xEvent As Long()) As Integer
    Private Declare Function XFlush Lib "libX11.so.6" (display As IntPtr) As Integer

    ''' <summary>Takes the X clipboard as xclip does with a copied file's URI (text/uri-list): every
    ''' format asked for is answered with the URI, until another program takes the clipboard; only
    ''' the formats of serialized .NET objects, which no other program can give, are refused.</summary>
    Private Shared Sub OfferUriListAsAnotherProgram(uri As String)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        ' A 1×1 window that is never mapped owns CLIPBOARD; a time of zero is CurrentTime.
        XSetSelectionOwner(display, XInternAtom(display, "CLIPBOARD", False), XCreateSimpleWindow(display, XDefaultRootWindow(display), 0, 0, 1, 1, 0, IntPtr.Zero, IntPtr.Zero), IntPtr.Zero)
        XFlush(display)
        Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(uri & vbCrLf)
        ' Requests for these targets get no data, so the program cannot read its own object
        ' formats from this owner.
        Dim dotNetObjects As Long() = {XInternAtom(display, "System.String", False), XInternAtom(display, "WindowsForms10PersistentObject", False), XInternAtom(display, "MAButtonData", False)}
        Dim owner As New Threading.Thread(
            Sub()
                ' 24 longs is the size of Xlib's XEvent union on 64-bit, which is large enough for
                ' any event XNextEvent writes.
                Dim request(23) As Long
                Do
                    Do While XPending(display) = 0 ' waits in managed code, which an unload can stop
                        Threading.Thread.Sleep(10)
                    Loop
                    XNextEvent(display, request)
                    If (request(0) And &H7F) <> 30 Then Continue Do ' SelectionRequest
                    ' The data goes into the requestor's property, then a SelectionNotify tells it so.
                    Dim reply(23) As Long
                    ' In 64-bit XSelectionEvent layout, 31 is SelectionNotify and index 2 sets
                    ' send_event. The requestor, selection, target and time are copied from the
                    ' request, and the property stays 0 (None), meaning a refusal, unless data is
                    ' written below.
                    reply(0) = 31 : reply(2) = 1 : reply(4) = request(5) : reply(5) = request(6) : reply(6) = request(7) : reply(8) = request(9)
                    If Not dotNetObjects.Contains(request(7)) Then
                        ' The URI is written with format 8 in replace mode (0) into the
                        ' requestor's named property on its window, with the requested target as
                        ' the property type.
                        XChangeProperty(display, request(5), request(8), request(7), 8, 0, bytes, bytes.Length)
                        reply(7) = request(8)
                    End If
                    XSendEvent(display, request(5), False, IntPtr.Zero, reply)
                    XFlush(display)
                Loop Until (request(0) And &H7F) = 29 ' SelectionClear
            End Sub) With {.IsBackground = True}
        owner.Start()
    End Sub

    <Fact>
    Public Sub PressingAKeyLaunchesTheKeyOfTheCurrentTabAndFKeysTheFavourites()
        Dim program As String = Script("run.sh")
        ' The key sits on tbp1 and tab 1 is selected, because a plain key press launches only the
        ' key on the current tab.
        StartWith({"tbp1", "btnMASemicolon", "Semi", program, "semicolon", Dir})
        Main.tbcMain.SelectedIndex = 1
        Drop(Main.FavoritesBar1.FavoritesButtonF3, New DataObject(DataFormats.FileDrop, New String() {program}))

        Call_(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.OemSemicolon))
        Assert.Equal("semicolon @ " & Dir, WaitForFile(program & ".log"))

        ' F3 launches the favourite that got the same script by the drop, so the log gains a
        ' second line.
        Call_(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.F3))
        Pump(500)
        Assert.Equal(2, IO.File.ReadAllLines(program & ".log").Length)
    End Sub

    <Fact>
    Public Sub APlainLetterOpensNoMenuWithThatMnemonic()
        StartWith({"tbp0", "btnMAS", "Run", "/bin/true", "", ""})
        Dim button As Button = Key(0, "btnMAS").btnKey
        ' &H102 is WM_CHAR. Passing it through PreProcessMessage is where a mnemonic such as "s"
        ' could open the Settings menu.
        Dim wmChar As Message = Message.Create(button.Handle, &H102, New IntPtr(AscW("s"c)), IntPtr.Zero)

        button.PreProcessMessage(wmChar)
        Pump()

        Assert.False(Main.mnuSettings.DropDown.Visible)
    End Sub

    <Fact>
    Public Sub WithPressTwiceTheFirstPressOnlySelectsTheKey()
        ' With the press-twice option on, the first Z only selects the key, so no log exists after
        ' 500 ms; the second Z launches it.
        Settings.mnuSettingsOptionschkGeneralDoublekeypress = True
        Dim program As String = Script("run.sh")
        StartWith({"tbp0", "btnMAZ", "Zed", program, "z", Dir})

        Call_(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.Z))
        Pump(500)
        Assert.False(IO.File.Exists(program & ".log"))

        Call_(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.Z))
        Assert.Equal("z @ " & Dir, WaitForFile(program & ".log"))
    End Sub

    <Fact>
    Public Sub LongTextIsTrimmedToTheMaximumAndShownWhole()
        ' With a maximum of 7, "Notepad Plus" (12 characters) becomes "Notepad" plus "...", while
        ' "Exactly", at exactly 7 characters, is left whole.
        Settings.txtMaximumbuttontextdisplayed = 7
        StartWith({"tbp0", "btnMAQ", "Notepad Plus", "/bin/true", "", ""}, {"tbp0", "btnMAW", "Exactly", "/bin/true", "", ""})

        Assert.Equal("Notepad...", Key(0, "btnMAQ").ButtonText)
        Assert.Equal("Exactly", Key(0, "btnMAW").ButtonText)
    End Sub

    <Theory>
    <InlineData(WS_STYLEEX.Left, 0, 0, 500, 400)>
    <InlineData(WS_STYLEEX.BottomRight, 500, 200, 500, 200)>
    <InlineData(WS_STYLEEX.Normal, 0, 0, 1000, 400)>
    Public Sub PlacementSplitsTheWorkingArea(place As WS_STYLEEX, x As Integer, y As Integer, w As Integer, h As Integer)
        ' The expected rectangle scales a 1000×400 grid onto the working area with integer
        ' division; for BottomRight on a 1920-wide area, x = 500*1920\1000 = 960.
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Dim rect As Rectangle = Call_(New FavoritesButton(), "GetWindowStyleExRect", place)

        Assert.Equal(New Rectangle(x * area.Width \ 1000, y * area.Height \ 400, w * area.Width \ 1000, h * area.Height \ 400), rect)
    End Sub

    <Fact>
    Public Sub TokensAreReplacedFromTheClipboard()
        Dim program As String = Script("run.sh")
        StartWith({"tbp0", "btnMAQ", "Echo", program, "[<text>] <file>", Dir})

        Clipboard.SetText("hello")
        Key(0, "btnMAQ").btnKey.PerformClick()

        Assert.Equal("[hello] @ " & Dir, WaitForFile(program & ".log"))
    End Sub

End Class
