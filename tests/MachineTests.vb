Public Class MachineTests
    ' Start-up: Get_WMI reads this machine through WMI, then SikiSet builds the machine code DemID from it.
    <Fact>
    Sub MachineCodeIsBuiltFromThisMachine()
        Get_WMI()
        Assert.Equal(Environment.MachineName, strComputerName)
        Assert.True(SikiSet())
        Assert.Matches("^3[1-7][0-9]{4}-[0-9]{3}$", DemID)
        Assert.Equal(Right(SK_DiskSize, 1), Mid(DemID, 3, 1))
    End Sub
End Class
