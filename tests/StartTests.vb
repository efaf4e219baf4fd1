''' <summary>
''' Checks that a .mal file with keys on tabs tbp0 and tbp3 opens into ten tabs. Each key is
''' expected only on its own tab, with the tab row's text as the page caption and an image for a key
''' with a target.
''' </summary>
Public Class StartTests
    Inherits Ui

    <Fact>
    Public Sub MainWindowShowsTheKeysOfTheLastFileOnTheirTabs()
        Settings.lastOpenFile = WriteMal("two.mal",
                                         {"tbp0", "btnMAQ", "Editor", "/bin/true", "", ""},
                                         {"tbp3", "btnMASLASH", "Shell", "/bin/sh", "", ""})
        Start()

        Assert.Equal(10, Main.tbcMain.TabCount)
        Assert.Equal("Editor", Key(0, "btnMAQ").ButtonText)
        Assert.Equal("Shell", Key(3, "btnMASLASH").ButtonText)
        Assert.Equal("", Key(0, "btnMASLASH").ButtonText)
        Assert.Equal("", Key(3, "btnMAQ").ButtonText)
        Assert.NotNull(Key(0, "btnMAQ").ButtonImage)
        Assert.Equal("tab tbp3", Main.tbcMain.TabPages(3).Text)
    End Sub

End Class
