''' <summary>
''' Previews one background image, entry BkGamNoCk of BkSpGamFl, sized to the image and centred on a
''' GAM_W by GAM_H area, with black as the transparency key. Load calls BkgamChg first, which sets
''' BkImage before PIC1 auto-sizes to it and the form copies that size. For PNG or GIF, pure black
''' pixels are shifted to (0,0,1) so they stay visible. For other formats black is kept, so black
''' pixels show as see-through. TrsChange lets the user accept a random RGB transparency code,
''' stores it in TrsCd_R/G/B and then calls A_kankyou.KanSetK.
''' </summary>
Public Class SltBfrmCK

    Dim BkImage As Image
    Dim TrsFlg As Boolean

    Private Sub SltBfrmCK_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Call A_kankyou.KanReadG()

            Call BkgamChg()

            ' AutoSize gives PIC1 the image's pixel size, which the form then takes, so BkImage
            ' must already be set here.
            PIC1.SizeMode = PictureBoxSizeMode.AutoSize
            PIC1.Image = BkImage

            Dim MainWID, MainHGT As Integer

            MainWID = PIC1.Width
            MainHGT = PIC1.Height
            ' The / result is a Double rounded to even on assignment. For example, GAM_W 1920 and
            ' width 801 give 559.5, which is stored as 560.
            Dim MainLEFT As Integer = (GAM_W - MainWID) / 2
            Dim MainTOP As Integer = (GAM_H - MainHGT) / 2

            Me.Left = MainLEFT
            Me.Top = MainTOP
            Me.Height = MainHGT
            Me.Width = MainWID

            PIC1.Top = 0
            PIC1.Left = 0

            Me.BackColor = Color.Black
            Me.TransparencyKey = Color.Black



            LB1.Left = 10
            LB1.Top = 10
            LB1.Text = "[透過コードの変更]" & vbNewLine & "R:" & TrsCd_R & " G:" & TrsCd_G & " B:" & TrsCd_B & vbNewLine & "マウス右クリック、スペースキー"

            CmdEnd.Left = Me.Width - CmdEnd.Width - 10
            CmdEnd.Top = 10

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub BkgamChg()

        ' Only the last three characters are compared, upper-cased, so a name ending in png or gif
        ' in any case takes the remapping path.
        Dim RAWEX As String = Microsoft.VisualBasic.Right(BkSpGamFl(BkGamNoCk), 3)
        Dim BKEXTN As String = RAWEX.ToUpper

        Dim MovBmp As Image
        MovBmp = LoadCopy(BkSpGamFl(BkGamNoCk))
        Dim g As Graphics
        g = Graphics.FromImage(MovBmp)

        Dim att As New System.Drawing.Imaging.ImageAttributes
        Dim cmap(0) As System.Drawing.Imaging.ColorMap
        cmap(0) = New System.Drawing.Imaging.ColorMap
        cmap(0).OldColor = Color.Black
        ' The new colour is one step off black, so these pixels no longer match the Black
        ' TransparencyKey set in Load and stay visible.
        cmap(0).NewColor = Color.FromArgb(0, 0, 1)
        att.SetRemapTable(cmap)

        ' Draws the bitmap onto itself through the remap table, which replaces its pure black
        ' pixels in place.
        g.DrawImage(MovBmp, New Rectangle(0, 0, MovBmp.Size.Width, MovBmp.Size.Height), 0, 0, MovBmp.Width, MovBmp.Height, GraphicsUnit.Pixel, att)
        g.Dispose()
        att.Dispose()

        If BKEXTN = "PNG" Or BKEXTN = "GIF" Then
            TrsFlg = True
            BkImage = MovBmp
        Else
            TrsFlg = False
            ' For other formats, the remapped bitmap is released and the image is loaded again
            ' without the remap.
            MovBmp.Dispose()
            BkImage = LoadCopy(BkSpGamFl(BkGamNoCk))
        End If
    End Sub

    Private Sub SltBfrmCK_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SltBfrmCK_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Space Then
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        Else
            Close()
        End If
    End Sub

    Private Sub PIC1_Click(sender As Object, e As EventArgs) Handles PIC1.Click
    End Sub

    Private Sub PIC1_MouseDown(sender As Object, e As MouseEventArgs) Handles PIC1.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.Close()
        ElseIf e.Button = MouseButtons.Right Then
        End If
    End Sub

    Private Sub CmdEnd_Click(sender As Object, e As EventArgs) Handles CmdEnd.Click
        Close()
    End Sub

    Private Sub TrsChange()
        Dim ANS As Long = MsgBox("透過コードを変更しますか?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
        If ANS = MsgBoxResult.Yes Then
            Randomize()
            ' Int(Rnd() * 256) yields 0 to 255, the valid range for each Color.FromArgb channel.
            Dim TrsR As Integer = Int(Rnd() * 256)
            Dim TrsG As Integer = Int(Rnd() * 256)
            Dim TrsB As Integer = Int(Rnd() * 256)
            ' Only BackColor changes here while the key stays as before, so the candidate colour
            ' shows as a solid fill for the user to judge.
            Me.BackColor = Color.FromArgb(TrsR, TrsG, TrsB)
            Dim ColStr As String = "R:" & TrsR & " G:" & TrsG & " B:" & TrsB
            ANS = MsgBox(ColStr & vbNewLine & "でよろしいですか?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "色の確認")
            If ANS = MsgBoxResult.Yes Then
                ' The shared values are overwritten only after the second confirmation, and
                ' KanSetK is called only after all three hold the new code.
                TrsCd_R = TrsR
                TrsCd_G = TrsG
                TrsCd_B = TrsB
                Me.BackColor = Color.FromArgb(TrsCd_R, TrsCd_G, TrsCd_B)
                Me.TransparencyKey = Color.FromArgb(TrsCd_R, TrsCd_G, TrsCd_B)
                LB1.Text = "[透過コードの変更]" & vbNewLine & "R:" & TrsCd_R & " G:" & TrsCd_G & " B:" & TrsCd_B & vbNewLine & "マウス右クリック、スペースキー"
                Call A_kankyou.KanSetK()
            Else
                Me.BackColor = Color.FromArgb(TrsCd_R, TrsCd_G, TrsCd_B)
            End If
        Else
        End If
    End Sub

End Class
