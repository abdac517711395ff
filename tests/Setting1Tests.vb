Public Class Setting1Tests
    ' Number of lots (S_rnd1): a new total and prize count are checked, the odds worked out and saved to kakurnd1.dat.
    <Fact>
    Sub LotsAreSavedWithTheirOdds()
        NewDataSet()
        StartAnswering()
        Using screen = Screens.S_rnd1
            ShowAndDo(screen, Sub()
                                  screen.ActiveControl = screen.TOTAL
                                  screen.TOTAL.Text = "200"
                                  screen.ActiveControl = screen.TxtS0
                                  screen.TxtS0.Text = "4"
                                  screen.ActiveControl = screen.TxtS1
                                  screen.CmdUpd.PerformClick()
                              End Sub)
        End Using
        RndSetRead()
        Assert.Equal(200, ZENSUU)
        Assert.Equal(4, HONSUU(0))
        Assert.Equal(0.02F, KAK_P1(0))
        Assert.Equal(0.015F, KAK_P1(1))
        Assert.Equal(200 - 41, KAK_OUT1)
        Assert.Equal(200, 残本数)
    End Sub

    ' S_rnd1's checks: prizes beyond the total, and won counts beyond a prize count, are refused and put back.
    <Fact>
    Sub LotsScreenRefusesImpossibleCounts()
        NewDataSet()
        StartAnswering()
        Dim prizes, won As String
        Using screen = Screens.S_rnd1
            ShowAndDo(screen, Sub()
                                  screen.ActiveControl = screen.TxtS0
                                  screen.TxtS0.Text = "95"
                                  screen.ActiveControl = screen.TxtS1
                                  prizes = screen.TxtS0.Text
                                  screen.CK1.Checked = True
                                  screen.ActiveControl = screen.Txta1
                                  screen.Txta1.Text = "4"
                                  screen.ActiveControl = screen.Txta2
                                  won = screen.Txta1.Text
                                  screen.Close()
                              End Sub)
        End Using
        Assert.Equal(Enumerable.Repeat(If(CltureFlg, "Limit", "制限"), 2), Titles)
        Assert.Equal("1", prizes)
        Assert.Equal("", won)
    End Sub

    ' Probability (S_rnd2): a custom odds column is checked and saved to kakurnd2.dat.
    <Fact>
    Sub CustomOddsAreSaved()
        NewDataSet()
        StartAnswering()
        Using screen = Screens.S_rnd2
            ShowAndDo(screen, Sub()
                                  screen.CK1.Checked = True
                                  screen.ActiveControl = screen.TxtM0
                                  screen.TxtM0.Text = "0.2"
                                  screen.ActiveControl = screen.TxtM1
                                  screen.CmdUpd.PerformClick()
                              End Sub)
        End Using
        UsrRndRead()
        Assert.True(KaKuse1)
        Assert.Equal(0.2F, KAK_P2(0))
        Assert.Equal(1 - (0.2F + 0.03F + 0.05F + 0.05F + 0.07F + 0.07F + 0.1F), KakDft1, 5)
    End Sub

    ' S_rnd2's sum check: custom odds that add up to more than 1 are refused and put back.
    <Fact>
    Sub CustomOddsAboveOneAreRefused()
        NewDataSet()
        StartAnswering()
        Dim odds As String
        Using screen = Screens.S_rnd2
            ShowAndDo(screen, Sub()
                                  screen.CK1.Checked = True
                                  screen.ActiveControl = screen.TxtM1
                                  screen.TxtM1.Text = "0.9"
                                  screen.ActiveControl = screen.TxtM2
                                  odds = screen.TxtM1.Text
                                  screen.Close()
                              End Sub)
        End Using
        Assert.Equal({If(CltureFlg, "limit", "制限")}, Titles)
        Assert.Equal("0.03000", odds)
    End Sub

    ' Drum image (S_rnd3): Save builds the drum strip sagyou\drmwork.bmp from the drum count's images.
    <Fact>
    Sub DrumStripIsBuilt()
        NewDataSet()
        StartAnswering()
        Using screen = Screens.S_rnd3
            ShowAndDo(screen, Sub() screen.CmdUpd.PerformClick())
        End Using
        KanriRead()
        Using strip As New Bitmap(SllotSagyouFolder & "\drmwork.bmp")
            Assert.Equal(DRM_W, strip.Width)
            Assert.True(strip.Height >= Drm_suu * DRM_H)
        End Using
    End Sub

    ' Operation (S_rnd4, Details S_sp7): switches and times are saved to kankyou1/7/k.dat, the reach allocation to kankyoua.dat.
    <Fact>
    Sub OperationSettingsAreSaved()
        NewDataSet()
        StartAnswering()
        Using screen = Screens.S_rnd4
            ShowAndDo(screen, Sub()
                                  screen.NUN1.Text = "9"
                                  screen.OPX22.Checked = True
                                  screen.OPGG2.Checked = True
                                  screen.TXT1.Text = "EVENT"
                                  screen.CmdUpd.PerformClick()
                              End Sub)
        End Using
        Using details = Screens.S_sp7
            ShowAndDo(details, Sub()
                                   details.NUM0.Value = 30
                                   details.CmdUpd.PerformClick()
                               End Sub)
        End Using
        停止時間 = 0 : 音使用 = True : RollSyu = 0 : SlotFormName = "" : SpKaku(0) = 0
        KanRead1() : KanRead7() : KanReadA()
        Assert.Equal(9, 停止時間)
        Assert.False(音使用)
        Assert.Equal(1, RollSyu)
        Assert.Equal("EVENT", SlotFormName)
        Assert.Equal(30, SpKaku(0))
    End Sub

    ' Sound (S_rnd6): a wav per event is saved to kankyou3.dat; Test plays it; Volume without the OS mixer says so.
    <Fact>
    Sub SoundSettingsAreSaved()
        NewDataSet()
        StartAnswering()
        Using screen = Screens.S_rnd6
            ShowAndDo(screen, Sub()
                                  screen.TXT0.Text = SllotDataFolder & "\hit1.wav"
                                  screen.CmdTst.PerformClick()
                                  screen.Cmdvol.PerformClick()
                                  screen.CmdUpd.PerformClick()
                              End Sub)
        End Using
        Assert.Contains(If(CltureFlg, "Volume setting", "ボリューム設定"), Titles)
        SND_DATA(0) = ""
        KanRead3()
        Assert.Equal(SllotDataFolder & "\hit1.wav", SND_DATA(0))
    End Sub
End Class
