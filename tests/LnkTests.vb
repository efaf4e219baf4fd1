''' <summary>Windows shortcuts (.lnk) dropped on a key.</summary>
Public Class LnkTests
    Inherits Ui

    ''' <summary>
    ''' Writes a Unicode shell link whose target is a local base path in its LinkInfo (none when
    ''' target is empty), with the strings that are not empty.
    ''' </summary>
    Private Function WriteLnk(name As String, target As String, arguments As String, workingDir As String, icon As String, iconIndex As Integer, showCommand As Integer) As String
        ' The body collects the LinkInfo block and then the string data; flags starts with &H80,
        ' the Unicode-strings flag.
        Dim body As New List(Of Byte)
        Dim flags As Integer = &H80
        If target <> "" Then
            ' &H2 marks a LinkInfo block; with an empty target none is written, which makes the
            ' shortcut targetless.
            flags = flags Or &H2
            Dim basePath As Byte() = Text.Encoding.UTF8.GetBytes(target & vbNullChar)
            ' The VolumeID block: a size of 17, drive type 3, serial 0, a label offset of 16, then
            ' one zero byte as an empty label.
            Dim volumeId As Byte() = BitConverter.GetBytes(&H11).Concat(BitConverter.GetBytes(3)).Concat(BitConverter.GetBytes(0)).Concat(BitConverter.GetBytes(&H10)).Concat({CByte(0)}).ToArray()
            ' The seven LinkInfo fields are total size, header size 28, flag 1 (volume ID and
            ' local base path), then the offsets of the volume ID, base path, network link (none)
            ' and suffix. For "/bin/true" the base path is 10 bytes, so the total is 28+17+10+1 =
            ' 56.
            For Each value As Integer In {&H1C + volumeId.Length + basePath.Length + 1, &H1C, 1, &H1C, &H1C + volumeId.Length, 0, &H1C + volumeId.Length + basePath.Length}
                body.AddRange(BitConverter.GetBytes(value))
            Next
            body.AddRange(volumeId)
            body.AddRange(basePath)
            ' This zero byte is the empty common path suffix that the last offset points at.
            body.Add(0)
        End If
        ' Each string sets its flag bit and is written as a UTF-16 character count followed by its
        ' UTF-16 bytes, in working folder, arguments, icon order.
        For Each item In {(&H10, workingDir), (&H20, arguments), (&H40, icon)}
            If item.Item2 = "" Then Continue For
            flags = flags Or item.Item1
            body.AddRange(BitConverter.GetBytes(CUShort(item.Item2.Length)))
            body.AddRange(Text.Encoding.Unicode.GetBytes(item.Item2))
        Next

        ' The header is 76 bytes: the size &H4C at 0, flags at &H14, icon index at &H38 and show
        ' command at &H3C; the rest stays zero.
        Dim header(&H4B) As Byte
        BitConverter.GetBytes(&H4C).CopyTo(header, 0)
        BitConverter.GetBytes(flags).CopyTo(header, &H14)
        BitConverter.GetBytes(iconIndex).CopyTo(header, &H38)
        BitConverter.GetBytes(showCommand).CopyTo(header, &H3C)
        Dim file As String = Path.Combine(Dir, name)
        ' The four trailing zero bytes end the file as an empty extra-data block.
        IO.File.WriteAllBytes(file, header.Concat(body).Concat(New Byte(3) {}).ToArray())
        Return file
    End Function

    Private Shared Function FileDrop(file As String) As DataObject
        Return New DataObject(DataFormats.FileDrop, New String() {file})
    End Function

    <Fact>
    Public Sub DroppedShortcutGivesTheKeyItsTargetAndLaunchesIt()
        Dim program As String = Script("run.sh")
        ' Show command 7 shows a window minimized without focus, which the key is expected to
        ' store as Minimized.
        Dim link As String = WriteLnk("Runner.lnk", program, "from link", Dir, "/usr/share/icons/app.ico", 4, 7)
        Start()

        Call_(Key(0, "btnMAQ"), "btnKey_DragDrop", Nothing, New DragEventArgs(FileDrop(link), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))

        Dim data As MAButtonData = Key(0, "btnMAQ").GetData
        Assert.Equal("Runner", data.buttonText)
        Assert.Equal(program, data.fileName)
        Assert.Equal("from link", data.arguments)
        Assert.Equal(Dir, data.workingDirectory)
        Assert.Equal("/usr/share/icons/app.ico", data.iconFile)
        Assert.Equal(4, data.iconIndex)
        Assert.Equal(ProcessWindowStyle.Minimized, data.windowStyle)

        Key(0, "btnMAQ").btnKey.PerformClick()
        Assert.Equal("from link @ " & Dir, WaitForFile(program & ".log"))
    End Sub

    <Fact>
    Public Sub ShortcutToAFolderBecomesAnExplorerKey()
        ' A folder target is expected to give a key that runs the explorer path with the folder as
        ' its argument; show command 3 maps to Maximized.
        Dim link As String = WriteLnk("Docs.lnk", Dir, "", "", "", 0, 3)
        Start()

        Call_(Key(0, "btnMAW"), "btnKey_DragDrop", Nothing, New DragEventArgs(FileDrop(link), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))

        Dim data As MAButtonData = Key(0, "btnMAW").GetData
        Assert.Equal(MAShell32.explorerPath, data.fileName)
        Assert.Equal(Dir, data.arguments)
        Assert.Equal(ProcessWindowStyle.Maximized, data.windowStyle)
    End Sub

    <Fact>
    Public Sub ShortcutWithoutATargetIsRefusedWhileDragging()
        Dim empty As New DragEventArgs(FileDrop(WriteLnk("Empty.lnk", "", "", "", "", 0, 1)), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
        ' This effect starts at None, so NotEqual proves DragEnter set it, while the targetless
        ' shortcut's effect is cleared to None.
        Dim full As New DragEventArgs(FileDrop(WriteLnk("Full.lnk", "/bin/true", "", "", "", 0, 1)), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Start()

        Call_(Key(0, "btnMAE"), "btnKey_DragEnter", Nothing, empty)
        Call_(Key(0, "btnMAE"), "btnKey_DragEnter", Nothing, full)

        Assert.Equal(DragDropEffects.None, empty.Effect)
        Assert.NotEqual(DragDropEffects.None, full.Effect)
    End Sub

End Class
