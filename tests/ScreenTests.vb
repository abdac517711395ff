Public Class ScreenTests
    ' Screen size (right click on the menu clock): GamenHWChek compares the saved size with the display's, through user32's GetSystemMetrics.
    <Fact>
    Sub ScreenSizeIsTheDisplays()
        Dim bounds = Screen.PrimaryScreen.Bounds
        Assert.Equal(bounds.Width, GetSystemMetrics(0))
        Assert.Equal(bounds.Height, GetSystemMetrics(1))
        GAM_W = bounds.Width : GAM_H = bounds.Height
        GamenHWChek()
        Assert.False(画面変更)
    End Sub
End Class
