Public Class SettingsTests
    ' Operation settings (S_rnd4's Save): KanSet1 writes kankyou1.dat and KanRead1 reads the same values back.
    <Fact>
    Sub OperationSettingsRoundTrip()
        UseTempDataFolder()
        KanInit()
        停止時間 = 11 : マウス使用 = False : StopHow = 1 : WStrTime = 6
        KanSet1()
        停止時間 = 0 : マウス使用 = True : StopHow = 0 : WStrTime = 0
        KanRead1()
        Assert.Equal(11, 停止時間)
        Assert.False(マウス使用)
        Assert.Equal(1, StopHow)
        Assert.Equal(6, WStrTime)
        Assert.Equal(720, SltVersion)
    End Sub
End Class
