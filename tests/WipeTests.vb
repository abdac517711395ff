Public Class WipeTests
    ' Initialization (S_tr6's Go, Ctrl held at start, an old data version): Init_DelFileFolder removes all that the
    ' first-start setup made, so the next start is a first start.
    <Fact>
    Sub WipeRemovesTheWholeDataSet()
        Dim root As String = NewDataSet()
        FileCopy(CkPath(1), SllotSagyouFolder & "\drmwork.bmp")
        Init_DelFileFolder()
        Assert.Empty(Directory.GetFileSystemEntries(root))
        Assert.Equal("", Dir(SllotDataFolder, FileAttribute.Directory))
    End Sub

    ' Initialization's screen (S_tr6): Go stays disabled until the lock is ticked, so one click cannot wipe the data.
    <Fact>
    Sub InitializationGoNeedsTheLock()
        Dim before, after As Boolean
        Dim screen = Screens.S_tr6
        ShowAndDo(screen, Sub()
                              before = screen.CmdU.Enabled
                              screen.CK1.Checked = True
                              after = screen.CmdU.Enabled
                              screen.Close()
                          End Sub)
        Assert.False(before)
        Assert.True(after)
    End Sub
End Class
