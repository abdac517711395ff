Public Class FirstStartTests
    ' First start: no data folder, "initial setup?" Yes, DevForm writes the default data set from the program's
    ' resources, the licence check refuses and the menu opens in trial mode after the first registration.
    <Fact>
    Sub FirstStartSetsUpAndOpensTheMenuInTrialMode()
        UseDataFolder(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
        Dim data As String = SllotDataFolder
        Init_DelFileFolder()
        StartAnswering()
        Dim menuText As String = Nothing
        Dialogs.OnShown("Sltmenu") = Sub(menu)
                                         menuText = menu.Controls("LB5").Text
                                         menu.Close()
                                     End Sub
        A_start.Main()
        Assert.Equal(data, SllotDataFolder)
        Assert.False(IDnum)
        Assert.Equal(If(CltureFlg, "Trial mode", "お試し版"), menuText)
        Assert.Contains(If(CltureFlg, "Operating environment", "動作環境"), Titles)
        For Each i In {1, 7, 28, 29, If(CltureFlg, 15, 8), If(CltureFlg, 23, 22)}
            Using img = Image.FromFile(CkPath(i))
            End Using
        Next
        For Each i In {33, 34, 35, 36, 37}
            Using ico As New Icon(CkPath(i))
            End Using
        Next
        KanRead3()
        For Each wav In SND_DATA.Take(6)
            Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(wav), 0, 4))
        Next
        Assert.True(File.Exists(SllotSagyouFolder & "\drmwork.bmp"))
        KanriRead()
        Assert.False(初回登録)
        IDRead()
        Assert.Equal("SampleID", UserID)
    End Sub

    ' Under the English culture the first start writes the English images, and the first registration's
    ' defaults (KanInit) name them: every winning image is a file that exists.
    <Fact>
    Sub EnglishDefaultsNameTheEnglishImages()
        CltureFlg = True
        RegisteredDataSet()
        KanRead5()
        For i = 0 To 6
            Assert.True(File.Exists(AtaGam(i)), AtaGam(i))
        Next
    End Sub
End Class
