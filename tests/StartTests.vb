Public Class StartTests
    ' Later starts: the data set is there, so A_start.Main reads kanri.dat, is refused by the licence server and
    ' loads the menu (KanriRead, KanRead1/7/G/K, GamenHWChek) with no setup dialog.
    <Fact>
    Sub LaterStartLoadsTheMenuFromTheData()
        UseDataFolder(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
        Init_DelFileFolder()
        MakeDefaultDataSet()
        Register()
        StartAnswering()
        Dim menuTitle As String = Nothing
        Dialogs.OnShown("Sltmenu") = Sub(menu)
                                         menuTitle = menu.Text
                                         menu.Close()
                                     End Sub
        GAM_W = 0
        A_start.Main()
        Assert.Equal({If(CltureFlg, "Operating environment", "動作環境")}, Titles)
        Assert.Equal(If(CltureFlg, "SLLOT", "すろろっと"), menuTitle)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Width, GAM_W)
        Assert.False(IDnum)
    End Sub

    ' Starts SLLOT7.exe as the start command does (Mono under the program's name), with its own HOME, so
    ' MyDocuments\sllotdata is a folder of this test.
    Private Function StartProgram(home As String) As Process
        Dim exe As String = GetType(A_start).Assembly.Location
        Dim info As New ProcessStartInfo(Path.ChangeExtension(exe, Nothing), exe) With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = home
        Return Process.Start(info)
    End Function

    ' Runs xdotool against the display (--sync waits for the window) and returns what it prints.
    Private Function Xdo(arguments As String) As String()
        Using x = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim printed As String = x.StandardOutput.ReadToEnd()
            Assert.True(x.WaitForExit(60000), "xdotool " & arguments)
            Return printed.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ' Second copy refused: with one copy running, PrevInstance stops a second one with "already up and running".
    <Fact>
    Sub SecondCopyIsRefused()
        Dim home As String = Path.Combine(UseTempDataFolder(), "home")
        MkDir(home & "\sllotdata")
        Dim first = StartProgram(home)
        Xdo("search --sync --name ""File error""")
        Dim second = StartProgram(home)
        Try
            Xdo("search --sync --name ""Dual activation restrictions""")
            Assert.False(second.HasExited)
        Finally
            first.Kill() : second.Kill()
        End Try
    End Sub

    ' Wipe at start: Ctrl held at start, "initialize data?" Yes wipes the data set, then the first-start setup runs
    ' again. Mono's X11 keyboard learns keys from its own windows only, so the test holds Ctrl in its key table.
    <Fact>
    Sub CtrlAtStartWipesAndSetsUpAgain()
        UseDataFolder(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
        Init_DelFileFolder()
        MakeDefaultDataSet()
        File.WriteAllText(SllotDataFolder & "\left.dat", "")
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic
        Dim driver = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetField("driver", flags).GetValue(Nothing)
        Dim keyboard = driver.GetType().GetField("Keyboard", flags).GetValue(driver)
        Dim keys() As Byte = keyboard.GetType().GetField("key_state_table", flags).GetValue(keyboard)
        StartAnswering()
        Dialogs.OnShown("Sltmenu") = Sub(menu) menu.Close()
        keys(Windows.Forms.Keys.ControlKey) = &H80
        Try
            A_start.Main()
        Finally
            keys(Windows.Forms.Keys.ControlKey) = 0
        End Try
        Assert.Equal(If(CltureFlg, {"Confirmation", "Confirmation"}, {"確認", "初回起動の確認"}), Titles.Take(2))
        Assert.False(File.Exists(SllotDataFolder & "\left.dat"))
        IDRead()
        Assert.Equal("SampleID", UserID)
    End Sub

    ' Exit (MN004): Game > Exit ends the program.
    <Fact>
    Sub ExitEndsTheProgram()
        Dim home As String = Path.Combine(UseTempDataFolder(), "home")
        UseDataFolder(home)
        MakeDefaultDataSet()
        Register()
        Dim menus As String() = Xdo("search --onlyvisible --name ""^SLLOT$""")
        Dim program = StartProgram(home)
        Try
            Xdo("search --sync --onlyvisible --name ""Operating environment"" sleep 1 windowfocus --sync key Return")
            Dim menu As String = Nothing
            For tries = 1 To 150
                menu = Xdo("search --onlyvisible --name ""^SLLOT$""").Except(menus).FirstOrDefault()
                If menu IsNot Nothing Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.NotNull(menu)
            Xdo("sleep 2 mousemove --window " & menu & " 40 15 click 1 sleep 1 key Up Return")
            Assert.True(program.WaitForExit(10000))
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
