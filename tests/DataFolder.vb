' Test helpers: point the program's data folder at a folder of the test, as A_start.Main does with MyDocuments,
' and fill it with the data set that the first-start setup and the first registration write.
Module DataFolder
    Sub UseDataFolder(documents As String)
        A_start.SllotDataFolder = documents & "\sllotdata"
        A_start.SllotSagyouFolder = A_start.SllotDataFolder & "\sagyou"
        LogFlname = A_start.SllotDataFolder & "\sllotlog.dat"
        GamItemSet()
    End Sub

    Function UseTempDataFolder() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "sllot7-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        UseDataFolder(Path.Combine(root, "Documents"))
        Return root
    End Function

    ' What the first-start setup makes: the folders, then DevForm's default data set.
    Sub MakeDefaultDataSet()
        MkDir(SllotDataFolder)
        MkDir(SllotSagyouFolder)
        Using setup As New DevForm
            setup.ShowDialog()
        End Using
    End Sub

    Function NewDataSet() As String
        Dim root As String = UseTempDataFolder()
        MakeDefaultDataSet()
        Return root
    End Function

    ' The menu's first registration (KanriInit: drum strip and speed calibration).
    Sub Register()
        StartAnswering()
        ConnectSet()
        KanriRead()
        KanriInit()
    End Sub

    Function RegisteredDataSet() As String
        Dim root As String = NewDataSet()
        Register()
        Return root
    End Function
End Module
