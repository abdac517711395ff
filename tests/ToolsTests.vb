Public Class ToolsTests
    ' Writes draw records as the game's LogFileWrite does: one RTDATA record per draw number.
    Private Sub LogDraws(ParamArray prizes() As Integer)
        Dim fno As Integer = FreeFile()
        FileOpen(fno, LogFlname, OpenMode.Random, , , Len(New RTDATA))
        For i = 0 To prizes.Length - 1
            Dim record As New RTDATA With {.DRX1 = "1", .DR1 = "NOR", .DR2 = CStr(prizes(i)), .DR3 = "1", .DR4 = "1", .DR5 = "1",
                                           .DR6 = "26/12/14 10:00:00", .DR7 = "", .DR8 = ""}
            FilePut(fno, record, i + 1)
        Next
        FileClose(fno)
    End Sub

    ' Log (S_tr1): lists the draw records, filters them by prize level, exports the shown ones as CSV, and saves
    ' logging on/off with the level to kankyoub.dat.
    <Fact>
    Sub LogIsListedFilteredExportedAndSwitched()
        Dim root As String = NewDataSet()
        LogDraws(1, 10, 3, 2)
        LogUse = True : LogLvNo = 0
        KanSetB()
        StartAnswering()
        Dim csv As String = Path.Combine(root, "draws.CSV")
        FileToPick = csv
        Dim all, filtered As Integer
        Dim screen = Screens.S_tr1
        ShowAndDo(screen, Sub()
                              all = screen.List1.Items.Count
                              screen.CB1.SelectedIndex = 2
                              screen.CmdHyo.PerformClick()
                              filtered = screen.List1.Items.Count
                              screen.CmdCsv.PerformClick()
                              FileToPick = Nothing ' a second export of all the records, cancelled, keeps the first file
                              screen.CB1.SelectedIndex = 0
                              screen.CmdHyo.PerformClick()
                              screen.CmdCsv.PerformClick()
                              screen.CB1.SelectedIndex = 2
                              screen.OP2.Checked = True
                              screen.CmdUpd.PerformClick()
                          End Sub)
        Assert.Equal(4, all)
        Assert.Equal(2, filtered)
        Dim exported = File.ReadAllLines(csv).Select(Function(l) l.Split(","c)).ToList()
        Assert.Equal({"1", "4"}, exported.Select(Function(f) f(0)))
        Assert.Equal({"""1 """, """2 """}, exported.Select(Function(f) f(2)))
        LogUse = True : LogLvNo = 0
        KanReadB()
        Assert.False(LogUse)
        Assert.Equal(2, LogLvNo)
    End Sub

    ' Simulation (Str2): runs the whole lottery on the data, exports the list as text, and Clear resets the stock.
    ' Every prize comes out exactly as often as it is set, whatever the order of the draws; a run after Clear
    ' draws from the game's odds again, so hits come among the first 62 draws (all 62 misses: about 1 in 10^28).
    <Fact>
    Sub SimulationDrawsTheWholeStock()
        Dim root As String = NewDataSet()
        StartAnswering()
        Dim text As String = Path.Combine(root, "draws.TXT")
        FileToPick = text
        Dim lines As New List(Of String)
        Dim stockAfterClear As Long
        Dim rerun As New List(Of String)
        Dim screen = Screens.Str2
        ShowAndDo(screen, Sub()
                              screen.CmdGO.PerformClick()
                              lines.AddRange(screen.List1.Items.Cast(Of String))
                              screen.CmdCsv.PerformClick()
                              screen.CmdClr.PerformClick()
                              RndSetRead()
                              stockAfterClear = 残本数
                              screen.CmdGO.PerformClick()
                              rerun.AddRange(screen.List1.Items.Cast(Of String).Take(62))
                              screen.Close()
                          End Sub)
        Assert.Equal(100, lines.Count)
        Dim expected As Integer() = {1, 3, 5, 5, 7, 7, 10}
        For rank = 1 To 7
            Assert.Equal(expected(rank - 1), lines.Where(Function(l) l.TrimEnd().EndsWith(" " & New String("*"c, 8 - rank))).Count())
        Next
        Assert.Equal(100, File.ReadAllLines(text).Length)
        Assert.Equal(100, stockAfterClear)
        Assert.Contains(rerun, Function(l) l.TrimEnd().EndsWith("*"))
    End Sub
End Class
