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
End Class
