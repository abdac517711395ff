Public Class GameMenuTests
    ' After the first registration: short spins and logging on.
    Private Sub ReadyToPlay()
        RegisteredDataSet()
        KanRead1()
        停止時間 = 1 : リーチ時間 = 1 : アタリ静止時間 = 0 : ハズレ静止時間 = 0
        KanSet1()
        KanReadB()
        LogUse = True
        KanSetB()
    End Sub

    ' Play (MN001 -> Sltmain): a click on the drums starts them, the draw takes one lot from kakurnd1.dat and
    ' logs it in sllotlog.dat, and the game closes.
    <Fact>
    Sub PlayDrawsOneLotAndLogsIt()
        ReadyToPlay()
        Dim game = Screens.Sltmain
        ShowAndDo(game, Sub()
                            game.AllControl_MouseDown(game.Drmg0, Mouse(MouseButtons.Left))
                            game.Close()
                        End Sub)
        RndSetRead()
        Assert.Equal(99, 残本数)
        Assert.Equal(1, KAK_OUT2 + ATASUU.Sum())
        Assert.Equal(Len(New RTDATA), FileLen(LogFlname))
    End Sub

    ' The draw's rules: a prize leaves the stock when it is drawn (確率調整, 確率変更計算), once the losses reach
    ' their number the rest are prizes, and when the lots are used up the next start ends the game (CHECK_END).
    <Fact>
    Sub DrawEmptiesTheStockThenEnds()
        ReadyToPlay()
        RndSetInit()
        For i = 1 To 7
            HONSUU(i) = 0 : KAK_P1(i) = 0
        Next
        ZENSUU = 3 : KAK_OUT1 = 2 : 残本数 = 3 : KAK_P1(0) = 1 / 3
        RndSetWrite()
        UsrRndInit()
        UsrRndWrite()
        Dim game = Screens.Sltmain
        ShowAndDo(game, Sub()
                            For spin = 1 To 4
                                game.AllControl_MouseDown(game.Drmg0, Mouse(MouseButtons.Left))
                            Next
                        End Sub)
        Assert.True(game.IsDisposed)
        Assert.Contains(If(CltureFlg, "End", "終了"), Titles)
        RndSetRead()
        Assert.Equal(1, ATASUU(0))
        Assert.Equal(2, KAK_OUT2)
        Assert.Equal(0, 残本数)
        Assert.Equal(0F, KAK_P1(0))
    End Sub

    ' Play with the extended background (MN001 shows SltBfrm, then Sltmain as a dialog): the game's FormClosed
    ' closes the background with it.
    <Fact>
    Sub LeavingTheGameClosesTheExtendedBackground()
        RegisteredDataSet()
        StartAnswering()
        Screens.SltBfrm.Show()
        Dim game = Screens.Sltmain
        ShowAndDo(game, Sub() game.Close())
        Assert.False(Application.OpenForms.OfType(Of SltBfrm)().Any())
    End Sub

    ' Reach patterns 15 and 16 park the drums off the drawn prize and restore it (PreSD1..3) before the stop: a
    ' win stopped by either ends with all three drums on the prize and is logged as that prize. Where the last
    ' symbol would start no reach (ReachCut), pattern 15 gives way to the ordinary stop 1.
    <Fact>
    Sub SpecialReachWinsStopOnThePrize()
        ReadyToPlay()
        RndSetInit()
        For i = 0 To 7
            HONSUU(i) = 0 : KAK_P1(i) = 0
        Next
        HONSUU(3) = 3 : ZENSUU = 3 : KAK_OUT1 = 0 : 残本数 = 3
        RndSetWrite()
        UsrRndInit()
        UsrRndWrite()
        特殊リーチ = 100
        KanSet1()
        Dim game = Screens.Sltmain
        ShowAndDo(game, Sub()
                            SpKakuRL(0) = -1 : SpKakuRL(1) = 0 : SpKakuRL(2) = 0 : SpKakuRL(3) = 0
                            For Each spin In {(101, 9), (0, 9), (101, 7)} ' SpKakuRL(4) 101 gives pattern 15, 0 gives 16
                                SpKakuRL(4) = spin.Item1 : ReachCut = spin.Item2
                                game.AllControl_MouseDown(game.Drmg0, Mouse(MouseButtons.Left))
                            Next
                            game.Close()
                        End Sub)
        Dim fno As Integer = FreeFile()
        FileOpen(fno, LogFlname, OpenMode.Random, , , Len(New RTDATA))
        For Each draw In {(1, "15"), (2, "16"), (3, "1")}
            Dim record As New RTDATA
            FileGet(fno, record, draw.Item1)
            Assert.Equal({"4", "4", "4", "4", draw.Item2}, {record.DR2, record.DR3, record.DR4, record.DR5, record.DR8}.Select(Function(f) Trim(f)))
        Next
        FileClose(fno)
    End Sub

    ' The trial limit: past 35 trial notices the next start resets the settings (first registration again) and
    ' closes the game without a draw.
    <Fact>
    Sub TrialLimitResetsTheSettings()
        ReadyToPlay()
        IDnum = False
        Dim game = Screens.Sltmain
        ShowAndDo(game, Sub()
                            GetType(Sltmain).GetField("TEST_cnt", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(game, 36)
                            game.AllControl_MouseDown(game.Drmg0, Mouse(MouseButtons.Left))
                        End Sub)
        Assert.True(game.IsDisposed)
        Assert.Contains(If(CltureFlg, "Trial Version Limitations", "試用版の制限"), Titles)
        KanriRead()
        Assert.True(初回登録)
        RndSetRead()
        Assert.Equal(100, 残本数)
    End Sub

    ' Prize status (MN002 -> Ata_hyo): one row per prize, "count(won)".
    <Fact>
    Sub PrizeStatusShowsCountAndWon()
        NewDataSet()
        RndSetRead()
        ATASUU(1) = 2
        RndSetWrite()
        AtahyoFlg = True
        Dim rows As New List(Of String)
        Dim status = Screens.Ata_hyo
        ShowAndDo(status, Sub()
                              rows.Add(status.HYO0.Text)
                              rows.Add(status.HYO1.Text)
                              rows.Add(status.HYO7.Visible.ToString())
                              status.Close()
                          End Sub)
        Assert.EndsWith(" 1(0)", rows(0))
        Assert.EndsWith(" 3(2)", rows(1))
        Assert.Equal("False", rows(2))
    End Sub

    ' New game (MN003 -> Evset03): with the lock ticked, Go resets the won counts and odds and clears the log.
    <Fact>
    Sub NewGameResetsTheDraw()
        NewDataSet()
        RndSetRead()
        ATASUU(2) = 2 : KAK_OUT2 = 5 : 残本数 = 93 : KAK_P1(2) = 0.03
        RndSetWrite()
        File.WriteAllText(LogFlname, "old records")
        Dim bystander As String = CStr(FreeFile()) ' a file in the working folder named like the log's file number
        File.WriteAllText(bystander, "kept")
        StartAnswering()
        Dim newGame = Screens.Evset03
        ShowAndDo(newGame, Sub()
                               newGame.CK1.Checked = True
                               newGame.CmdClr.PerformClick()
                           End Sub)
        RndSetRead()
        Assert.Equal(0, ATASUU(2))
        Assert.Equal(0, KAK_OUT2)
        Assert.Equal(100, 残本数)
        Assert.Equal(0.05F, KAK_P1(2))
        Assert.Equal(0, FileLen(LogFlname))
        Assert.True(File.Exists(bystander))
        File.Delete(bystander)
    End Sub
End Class
