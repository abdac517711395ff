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

    ' Support/Privacy Policy (MN413): the page's URL goes to the browser, here through xdg-open to $BROWSER, a
    ' script that writes down its argument.
    <Fact>
    Sub SupportOpensThePrivacyPolicyPage()
        Dim root As String = UseTempDataFolder()
        Dim opened As String = Path.Combine(root, "url.txt")
        Dim browser As String = Path.Combine(root, "browser.sh")
        File.WriteAllText(browser, "echo ""$1"" > """ & opened & ".new"" && mv """ & opened & ".new"" """ & opened & """" & vbLf)
        Environment.SetEnvironmentVariable("BROWSER", "sh " & browser)
        Screens.Sltmenu.MN413.PerformClick()
        For i = 1 To 100
            If File.Exists(opened) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(If(CltureFlg, "https://www.valrenex.example/privacy-policy-en", "https://www.valrenex.example/privacy-policy"),
                     File.ReadAllText(opened).Trim())
    End Sub
End Class
