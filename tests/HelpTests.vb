Public Class HelpTests
    ' About (MN402 -> S_ver): shows its version and closes on OK.
    <Fact>
    Sub AboutShowsTheVersion()
        Dim version As String = Nothing
        Dim about = Screens.S_ver
        ShowAndDo(about, Sub()
                             version = about.Label5.Text
                             about.CmdOK.PerformClick()
                         End Sub)
        Assert.StartsWith("Ver7.21", version)
        Assert.True(about.IsDisposed)
    End Sub
End Class
