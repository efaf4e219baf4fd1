''' <summary>.mal files and tabs.</summary>
Public Class FileTests
    Inherits Ui

    ''' <summary>
    ''' A right click 5 pixels inside the header makes tbcMain_MouseUp set menuTab and open the tab
    ''' menu; the dialog answer is queued before Rename is clicked, because ShowDialog blocks.
    ''' </summary>
    Private Sub RenameTab(index As Integer, name As String)
        Dim header As Rectangle = Main.tbcMain.GetTabRect(index)
        Call_(Main, "tbcMain_MouseUp", Main.tbcMain, New MouseEventArgs(MouseButtons.Right, 1, header.X + 5, header.Y + 5, 0))
        OnNextDialog(Sub(f)
                         Dim dialog As dlgTabEdit = CType(f, dlgTabEdit)
                         dialog.txtTabName.Text = name
                         dialog.btnOK.PerformClick()
                     End Sub)
        Main.cmsTabRename.PerformClick()
        ' The tab menu stays open after the item click, so it is closed here for the next step.
        Main.cmsTab.Close()
    End Sub

    <Fact>
    Public Sub SavedAsFileOpensInANewStartWithItsKeysAndTabNames()
        Start()
        ' Dropping a script onto key M of the fifth tab fills that key; the test later expects its
        ' text "tool", the file name without its extension.
        Call_(Key(4, "btnMAM"), "btnKey_DragDrop", Nothing, New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {Script("tool.sh")}), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
        RenameTab(4, "工具")
        Dim file As String = Path.Combine(Dir, "saved.mal")
        Main.SaveFileAs(file)
        ' Exiting through the menu sets the exiting flag, so the window closes and its settings
        ' are written.
        Main.mnuFileExit.PerformClick()

        Start()

        ' The second start opens the saved file as the last one opened.
        Assert.Equal(file, Settings.lastOpenFile)
        Assert.Equal("工具", Main.tbcMain.TabPages(4).Text)
        Assert.Equal("tool", Key(4, "btnMAM").ButtonText)
    End Sub

    <Fact>
    Public Sub RenamedTabIsSavedBySave()
        ' With autosave off, only the explicit Save below writes the file, and a fresh MAConfig
        ' read from disk proves it.
        Settings.mnuSettingsOptionschkAutosavefile = False
        Settings.lastOpenFile = WriteMal("tabs.mal", {"tbp0", "btnMAQ", "Run", "/bin/true", "", ""})
        Start()

        RenameTab(2, "三")
        Main.mnuFileSave.PerformClick()

        Dim saved As New MAConfig()
        saved.ReadXml(Settings.lastOpenFile)
        Assert.Equal("三", saved.MATab.FindBytabID("tbp2").tabName)
        Assert.Equal("三", Main.tbcMain.TabPages(2).Text)
    End Sub

    <Fact>
    Public Sub NewEmptiesKeysAndTabNames()
        Settings.lastOpenFile = WriteMal("full.mal", {"tbp0", "btnMAQ", "Run", "/bin/true", "", ""})
        Start()

        Main.mnuFileNew.PerformClick()

        Assert.Equal("", Key(0, "btnMAQ").ButtonText)
        Assert.Null(Key(0, "btnMAQ").ButtonImage)
        ' The first tab falls back to its default name, numbered from 1.
        Assert.Equal("选项卡 1", Main.tbcMain.TabPages(0).Text)
        Assert.Equal("", Settings.lastOpenFile)
        Assert.Equal("", MAConfig.DS.ConfigFile)
    End Sub

    <Fact>
    Public Sub AMalFileOnTheCommandLineIsOpenedInsteadOfTheLastOne()
        Settings.lastOpenFile = WriteMal("last.mal", {"tbp0", "btnMAQ", "Last", "/bin/true", "", ""})
        Dim given As String = WriteMal("given.mal", {"tbp0", "btnMAQ", "Given", "/bin/true", "", ""})
        Start()

        ' "-x" is skipped because its extension is not .mal.
        Main.OpenStartFile({"-x", given})

        Assert.Equal("Given", Key(0, "btnMAQ").ButtonText)
        Assert.Equal(given, Settings.lastOpenFile)
    End Sub

    <Fact>
    Public Sub ABrokenFileIsReportedAndTheKeysKeepTheirData()
        Settings.lastOpenFile = WriteMal("good.mal", {"tbp0", "btnMAQ", "Good", "/bin/true", "", ""})
        Start()
        Dim broken As String = Path.Combine(Dir, "broken.mal")
        ' This text is incomplete XML, so loading it fails.
        IO.File.WriteAllText(broken, "<MAConfig><MAButton>")

        Dim message As Func(Of String) = AnswerMessage(DialogResult.OK)
        Main.OpenFile(broken)

        ' The message names the file, the keys still hold the old data, and lastOpenFile does not
        ' move to the broken file.
        Assert.Contains(broken, message())
        Assert.Equal("Good", Key(0, "btnMAQ").ButtonText)
        Assert.NotEqual(broken, Settings.lastOpenFile)
    End Sub

    <Theory>
    <InlineData("cmsTabSortByName", "Alpha", "Beta", "Gamma")>
    <InlineData("cmsTabSortByTarget", "Gamma", "Alpha", "Beta")>
    Public Sub SortingATabRefillsItsKeysInKeyboardOrderWithEmptyKeysLast(item As String, first As String, second As String, third As String)
        ' Keys P, A and / of the second tab are filled; by name the order is Alpha, Beta, Gamma,
        ' and by target (/a/1, /c/3, /d/4) it is Gamma, Alpha, Beta.
        Settings.lastOpenFile = WriteMal("sort.mal",
                                         {"tbp1", "btnMAP", "Gamma", "/a/1", "", ""},
                                         {"tbp1", "btnMAA", "Alpha", "/c/3", "", ""},
                                         {"tbp1", "btnMASLASH", "Beta", "/d/4", "", ""})
        Start()
        Dim header As Rectangle = Main.tbcMain.GetTabRect(1)
        Call_(Main, "tbcMain_MouseUp", Main.tbcMain, New MouseEventArgs(MouseButtons.Right, 1, header.X + 5, header.Y + 5, 0))

        CType(Main.cmsTab.Items(item), ToolStripMenuItem).PerformClick()
        Main.cmsTab.Close()

        ' The sorted data fills Q, W and E in keyboard order, and R and / are left empty, so the
        ' row of the / key is gone.
        Assert.Equal({first, second, third, "", ""}, {"btnMAQ", "btnMAW", "btnMAE", "btnMAR", "btnMASLASH"}.Select(Function(n) Key(1, n).ButtonText))
        Assert.Null(MAConfig.DS.MAButton.FindBytabIDbuttonID("tbp1", "btnMASLASH"))
    End Sub

    <Fact>
    Public Sub DigitKeysSelectTabsAndTheSelectedTabIsKeptAcrossStarts()
        Start()

        ' D3 gives (3 + 9) Mod 10 = 2, the tab tbp2, and D0 gives 9, the tab tbp9.
        Call_(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.D3))
        Assert.Equal("tbp2", Main.tbcMain.SelectedTab.Name)
        Call_(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.D0))
        Assert.Equal("tbp9", Main.tbcMain.SelectedTab.Name)
        Main.mnuFileExit.PerformClick()

        Start()
        Assert.Equal("tbp9", Main.tbcMain.SelectedTab.Name)
    End Sub

    <Fact>
    Public Sub HoveringOrShakingOverAHeaderSelectsItsTab()
        Settings.mnuSettingsOptionschkAutoselecttab = True
        Start()
        Dim header As Rectangle = Main.tbcMain.GetTabRect(5)
        Dim moveTo = Sub(x As Integer) Call_(Main, "tbcMain_MouseMove", Main.tbcMain, New MouseEventArgs(MouseButtons.None, 0, header.X + x, header.Y + 5, 0))

        ' The first move selects tab 5 at once, which needs the hover mode to be in effect at this
        ' point.
        moveTo(10)
        Assert.Equal(5, Main.tbcMain.SelectedIndex)

        Main.tbcMain.SelectedIndex = 0
        Settings.mnuSettingsOptionsrbtAutoselecttabOnmouseover = False
        Settings.mnuSettingsOptionsrbtAutoselecttabOnMouseShake = True
        ' 10 starts the count on this header, 20 and 30 set the direction, and 20 is the first
        ' reversal, so tab 0 stays; 30 is the second and selects tab 5.
        For Each x As Integer In {10, 20, 30, 20}
            moveTo(x)
        Next
        Assert.Equal(0, Main.tbcMain.SelectedIndex)
        moveTo(30)
        Assert.Equal(5, Main.tbcMain.SelectedIndex)
    End Sub

    <Fact>
    Public Sub DraggingOverAHeaderOpensItsTabAfterTheDelay()
        Settings.mnuSettingsOptionstxtDnDtabactivationdelay = 300
        Start()
        ' The header is turned into screen coordinates, because tbcMain_DragOver converts from
        ' screen to client.
        Dim header As Rectangle = Main.tbcMain.RectangleToScreen(Main.tbcMain.GetTabRect(7))
        Dim over As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {"/bin/true"}), 0, header.X + 5, header.Y + 5, DragDropEffects.All, DragDropEffects.None)

        Call_(Main, "tbcMain_DragOver", Main.tbcMain, over)
        ' After 100 ms the 300 ms delay has not passed; after 500 ms in all, the timer has ticked
        ' and selected the tab.
        Pump(100)
        Assert.Equal(0, Main.tbcMain.SelectedIndex)
        Pump(400)
        Assert.Equal(7, Main.tbcMain.SelectedIndex)
    End Sub

End Class
