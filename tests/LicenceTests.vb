Public Class LicenceTests
    ' The management server (licence server) stand-in refuses every ID, including the demo ID.
    <Fact>
    Sub ServerRefusesAnId()
        ConnectSet()
        Assert.Contains("Server=" & Environ("SLLOT_SERVER") & ";", ConnectMojiA)
        UserID = "SampleID"
        Assert.False(UserIdCheck("abcd1234"))
        Assert.False(UserIdCheck("SampleID"))
    End Sub

    ' ID Registration (S_id): a typed ID is checked against the server, refused, and the program stays in trial mode.
    <Fact>
    Sub RegistrationRefusesTypedIdAndKeepsTrial()
        UseTempDataFolder()
        MkDir(SllotDataFolder)
        ConnectSet()
        UserID = "SampleID" : IDnum = False
        StartAnswering()
        Using screen As New S_id
            ShowAndDo(screen, Sub()
                                  screen.TXT1.Text = "abcd1234"
                                  screen.TXT2.Text = "user@example.com"
                                  screen.CmdUpd.PerformClick()
                              End Sub)
        End Using
        Assert.False(IDnum)
        Assert.Equal("SampleID", UserID)
        IDRead()
        Assert.Equal("SampleID", UserID)
        Assert.Contains(If(CltureFlg, "Error", "ＩＤエラー"), Titles)
    End Sub
End Class
