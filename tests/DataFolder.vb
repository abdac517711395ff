' Test helper: points the program's data folder at a fresh temporary directory, as A_start.Main does with MyDocuments.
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
End Module
