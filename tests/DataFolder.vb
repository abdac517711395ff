' Test helpers: point the program's data folder at a fresh temporary directory, as A_start.Main does with
' MyDocuments, and fill it with the default data set that the first-start setup writes.
Module DataFolder
    Function UseTempDataFolder() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "sllot7-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        A_start.SllotDataFolder = Path.Combine(root, "Documents") & "\sllotdata"
        A_start.SllotSagyouFolder = A_start.SllotDataFolder & "\sagyou"
        LogFlname = A_start.SllotDataFolder & "\sllotlog.dat"
        GamItemSet()
        Return root
    End Function

    Function NewDataSet() As String
        Dim root As String = UseTempDataFolder()
        MkDir(SllotDataFolder)
        MkDir(SllotSagyouFolder)
        Using setup As New DevForm
            setup.ShowDialog()
        End Using
        Return root
    End Function

    ' The data set after the menu's first registration (KanriInit: drum strip and speed calibration).
    Function RegisteredDataSet() As String
        Dim root As String = NewDataSet()
        StartAnswering()
        ConnectSet()
        KanriRead()
        KanriInit()
        Return root
    End Function
End Module
