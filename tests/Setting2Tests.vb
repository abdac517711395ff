Public Class Setting2Tests
    ' Winning image (S_sp2): a click on a slot picks an image and shows its size, a middle click previews it in Ut01,
    ' Save writes kankyou5.dat.
    <Fact>
    Sub WinningImageIsSaved()
        NewDataSet()
        StartAnswering()
        FileToPick = CkPath(29)
        CloseOnSight.Add("Ut01")
        Dim screen = Screens.S_sp2
        Dim size As String = ""
        ShowAndDo(screen, Sub()
                              Raise(screen.PIC3, "MouseClick", Mouse(MouseButtons.Left))
                              size = screen.LB13.Text
                              Raise(screen.PIC3, "MouseClick", Mouse(MouseButtons.Middle))
                              screen.CmdUpd.PerformClick()
                          End Sub)
        Assert.Contains("Ut01", Titles)
        Using picked = Image.FromFile(CkPath(29))
            Assert.Equal(picked.Width & "×" & picked.Height, size)
        End Using
        AtaGam(3) = ""
        KanRead5()
        Assert.Equal(CkPath(29), AtaGam(3))
    End Sub

    ' Size/Position (S_spb): the wheel on the drums resizes them; Save writes kankyou7/g.dat and rebuilds the strip.
    <Fact>
    Sub DrumSizeIsSavedAndTheStripRebuilt()
        RegisteredDataSet()
        StartAnswering()
        KanriRead()
        Dim size As Long = DRM_H
        Dim screen = Screens.S_spb
        Dialogs.OnShown("S_spb") = Sub() ' once its first Paint, which runs DoEvents, is over
                                       Raise(screen.PIC1, "MouseWheel", Mouse(MouseButtons.None, 120))
                                       screen.CmdUpd.PerformClick()
                                   End Sub
        screen.ShowDialog()
        KanReadG()
        Assert.Equal(size + 5, DrmSizeValue)
        Assert.False(DrmSizeA)
        Using strip As New Bitmap(SllotSagyouFolder & "\drmwork.bmp")
            Assert.Equal(size + 5, strip.Width)
        End Using
    End Sub

    ' Background (S_spb_gam): a click picks the background image, Save writes kankyou7/k.dat.
    <Fact>
    Sub BackgroundIsSaved()
        NewDataSet()
        StartAnswering()
        FileToPick = CkPath(30)
        Dim screen = Screens.S_spb_gam
        ShowAndDo(screen, Sub()
                              Raise(screen.PICX, "MouseClick", Mouse(MouseButtons.Left))
                              screen.CmdUpd.PerformClick()
                          End Sub)
        BackGamFNM = ""
        KanRead7()
        Assert.Equal(CkPath(30), BackGamFNM)
    End Sub

    ' The extended background (S_spc_gam, preview in SltBfrmCK): an image per game state is saved to kankyouk.dat;
    ' the preview of a slot just picked keeps the pick.
    <Fact>
    Sub ExtendedBackgroundsAreSaved()
        NewDataSet()
        StartAnswering()
        FileToPick = CkPath(32)
        CloseOnSight.Add("SltBfrmCK")
        Dim screen = Screens.S_spc_gam
        ShowAndDo(screen, Sub()
                              Raise(screen.PIC1, "MouseClick", Mouse(MouseButtons.Left))
                              Raise(screen.PIC1, "MouseClick", Mouse(MouseButtons.Middle))
                              screen.CmdUpd.PerformClick()
                          End Sub)
        Assert.Contains("SltBfrmCK", Titles)
        BkSpGamFl(1) = ""
        KanReadK()
        Assert.Equal(CkPath(32), BkSpGamFl(1))
        Assert.Equal(ColorTranslator.ToOle(Color.White), FrmTrsColor)
    End Sub

    ' Size/Position with the extended background (S_spc): the wheel resizes the drums; Save writes kankyou7/g/k.dat.
    <Fact>
    Sub ExtendedDrumSizeIsSaved()
        NewDataSet()
        StartAnswering()
        KanriRead()
        Dim size As Long = DRM_H
        Dim screen = Screens.S_spc
        ShowAndDo(screen, Sub()
                              Raise(screen.PIC1, "MouseWheel", Mouse(MouseButtons.None, -120))
                              screen.CmdUpd.PerformClick()
                          End Sub)
        KanReadG()
        Assert.Equal(size - 5, DrmSizeValue)
        Assert.False(FormSizeA)
    End Sub

    ' Effect (S_sp6): frame use, intervals and blink are saved to kankyou9.dat.
    <Fact>
    Sub EffectSettingsAreSaved()
        NewDataSet()
        StartAnswering()
        Dim screen = Screens.S_sp6
        ShowAndDo(screen, Sub()
                              screen.OP1.Checked = True
                              screen.NUM4.Value = 12
                              screen.NUM5.Value = 25
                              screen.CmdUpd.PerformClick()
                          End Sub)
        WakuUse = False : WakuW = 0 : DINT9 = 0
        KanRead9()
        Assert.True(WakuUse)
        Assert.Equal(12, WakuW)
        Assert.Equal(25, DINT9)
    End Sub

    ' Speed (S_spa): Auto runs the calibration in SltDrmSp, which fills the speeds in; Save writes kankyouh.dat.
    <Fact>
    Sub CalibratedSpeedIsSaved()
        RegisteredDataSet()
        Dim screen = Screens.S_spa
        Dim shown As String
        ShowAndDo(screen, Sub()
                              screen.CmdA.PerformClick()
                              shown = screen.NUN1.Text & "/" & screen.NUN2.Text & "/" & screen.NUN3.Text
                              screen.CmdUpd.PerformClick()
                          End Sub)
        回転間隔1 = 0 : 回転間隔2 = 0 : 回転間隔3 = 0
        KanReadH()
        Assert.Equal(回転間隔1 & "/" & 回転間隔1 + 1 & "/" & 回転間隔1 + 3, shown)
        Assert.Equal(回転間隔1 + 3, 回転間隔3)
        Assert.Contains(If(CltureFlg, "Automatic setting OK", "自動設定OK"), Titles)
    End Sub

    ' A first run too slow for the band (a busy machine) changes the level and measures again before it saves.
    <Fact>
    Sub SlowCalibrationRunIsMeasuredAgain()
        RegisteredDataSet()
        StartAnswering()
        Dim drums = Screens.SltDrmSp
        AddHandler drums.Drmg0.LocationChanged, Sub() If drums.LHYO3.Text.EndsWith(" 1") Then Threading.Thread.Sleep(30)
        Dim screen = Screens.S_spa
        ShowAndDo(screen, Sub()
                              screen.CmdA.PerformClick()
                              screen.CmdUpd.PerformClick()
                          End Sub)
        Assert.Contains(If(CltureFlg, "Automatic setting OK", "自動設定OK"), Titles)
    End Sub

    ' Remote (S_tr8, Japanese menu): the settings are saved to kankyouj.dat, but with the demo ID remote stays off.
    <Fact>
    Sub RemoteStaysOffWithTheDemoId()
        NewDataSet()
        StartAnswering()
        UserID = "SampleID"
        KanRead7()
        GamTrsLv = 2
        Dim screen = Screens.S_tr8
        ShowAndDo(screen, Sub()
                              screen.OPA1.Checked = True
                              screen.TXT2.Text = "Party"
                              screen.CmdUpd.PerformClick()
                          End Sub)
        RmtFlg = True : RmtEventName = ""
        KanReadJ()
        Assert.False(RmtFlg)
        Assert.Equal("Party", RmtEventName)
        Assert.Contains(If(CltureFlg, "Restriction", "制限"), Titles)
    End Sub

    ' Remote ON with a transparency other than total (GamTrsLv 2) cancels the registration: nothing is saved and
    ' RmtFlg stays as saved.
    <Fact>
    Sub RemoteWithoutTotalTransparencyIsCancelled()
        NewDataSet()
        StartAnswering()
        UserID = "SampleID"
        KanRead7()
        GamTrsLv = 0
        Dim saved As Byte() = File.ReadAllBytes(SllotDataFolder & "\kankyouj.dat")
        Dim screen = Screens.S_tr8
        ShowAndDo(screen, Sub()
                              screen.OPA1.Checked = True
                              screen.TXT2.Text = "Party"
                              screen.CmdUpd.PerformClick()
                              screen.Close()
                          End Sub)
        Assert.False(RmtFlg)
        Assert.Equal(saved, File.ReadAllBytes(SllotDataFolder & "\kankyouj.dat"))
        Assert.Contains(If(CltureFlg, "limitation", "制限"), Titles)
    End Sub
End Class
