''' <summary>
''' Shows the image from LoadCopy(AtaGamFT) stretched over a window whose position and size depend
''' on GamHyoFlg3, and closes on any key press or mouse click.
''' </summary>
Public Class Ut01
    Private Sub Ut01_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub Ut01_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any key closes, while SltHyo closes only on Escape.
        Me.Close()
    End Sub

    Private Sub Ut01_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Mode 0 fills a GAM_W by GAM_H area from the top-left corner.
            If GamHyoFlg3 = 0 Then
                Me.Left = 0
                Me.Top = 0
                Me.Width = GAM_W
                Me.Height = GAM_H
            End If
            ' Mode 1 centres a GamW3 by GamH3 window, e.g. (1920 - 1280) / 2 = 320; other modes
            ' keep the designer size.
            If GamHyoFlg3 = 1 Then
                ' The halved difference is converted to the integer Left, so an odd gap such as
                ' 641 / 2 = 320.5 rounds to even, giving 320.
                Me.Left = (GAM_W - GamW3) / 2
                Me.Top = (GAM_H - GamH3) / 2
                Me.Width = GamW3
                Me.Height = GamH3
            End If
            Me.BackgroundImageLayout = ImageLayout.Stretch
            Me.BackgroundImage = LoadCopy(AtaGamFT)
        Catch ex As Exception
            ' A failed load only shows the message, and the form still opens.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub Ut01_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        Me.Close()
    End Sub
End Class
