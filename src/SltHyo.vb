''' <summary>
''' Shows a full-window display over or in place of the main menu form `Sltmain`, sized either to
''' the game screen at the origin or to the main menu's bounds. For `W_no` 99 it shows a centred end
''' label whose font is grown until the label nearly fills the window. For other values it stretches
''' the image file at `AtaGam(W_no - 1)` as the background, hides the main menu and starts `LmtTM`.
''' Each tick raises `LMTcnt`, which gates mouse closing and ends the display after 60 ticks or once
''' `AtaHyoB` is 0. Closing restores the main menu.
''' </summary>
Public Class SltHyo
    'フォーム内で使用する変数
    Dim HyoAtaNo As Integer
    Dim W_no As Integer
    Dim LMTcnt As Long
    Dim WWHYO As String
    '-----------------------form_size(計算式)-------------------------
    Dim top1 As Single
    Dim top3 As Single
    Dim fsizex As Single
    Dim lb3h As Integer
    Dim GAM_H2 As Integer
    Dim GAM_W2 As Integer
    'メニューロード
    Private Sub SltHyo_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The background image came from `Image.FromFile`, which keeps the file open, so it is
        ' disposed before the main menu is shown again.
        If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
        MyBase.Dispose()
        Sltmain.Visible = True
    End Sub
    'キープレスイベント
    Private Sub SltHyo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        Else
        End If
    End Sub

    Private Sub SltHyo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If TopHyo = True Then
                Me.TopMost = True
            End If
            ' The No cursor stays until the first timer tick switches it to Arrow.
            Cursor = Cursors.No
            HyoAtaNo = 0
            KeyPreview = True
            W_no = WIN_NO
            DoubleBuffered = True
            ' The timer closes the form once this becomes 0, so other code can end the display by
            ' clearing it.
            AtaHyoB = 1
            ''-------- リモートトラブル検出 --------RmtFlg---
            If RmtFlg = True Then
                ''通常モード
                Dim RmtDAUP As Boolean = RmtDataUpd(UserID, 0)
                ''短縮モード
                RmtDAUP = RmtDataUpdSltHyo(UserID)
            End If
            '-----アタリゲーム機本体での表示スタート------AtahyoFlg------
            If AtahyoFlg = True Then
                GAM_W2 = GAM_W
                GAM_H2 = GAM_H
                Me.Top = 0
                Me.Left = 0
            Else
                GAM_W2 = Sltmain.Width
                GAM_H2 = Sltmain.Height
                Me.Left = Sltmain.Left
                Me.Top = Sltmain.Top
            End If
            Me.Height = GAM_H2
            Me.Width = GAM_W2
            ' This path neither hides `Sltmain` nor enables the timer, so `LMTcnt` stays 0 and the
            ' mouse handlers never close the form.
            If W_no = 99 Then
                Call Gamset_TXT()
                LMTcnt = 0
                Exit Sub
            End If
            ' The list is zero-based while `W_no` starts at 1; a blank entry leaves the form
            ' without an image.
            If Trim(AtaGam(W_no - 1)) <> "" Then
                Call Gamset_Img()
            End If
            If GamTrsLv >= 1 Then
                Me.BackColor = Color.FromArgb(CInt(TrsCd_R), CInt(TrsCd_G), CInt(TrsCd_B))
                ' The key matches the back colour, so uncovered areas of the form become
                ' see-through.
                Me.TransparencyKey = Color.FromArgb(CInt(TrsCd_R), CInt(TrsCd_G), CInt(TrsCd_B))
            End If
            ''表示
            Sltmain.Visible = False
            LMTcnt = 0
            LmtTM.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message & "(" & W_no - 1 & ")", MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub LB3_HYO()
        LB3.Left = 10
        LB3.Top = top1
    End Sub

    Private Sub Gamset_Img()
        LB1.Visible = False
        LB2.Visible = False
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = Image.FromFile(AtaGam(W_no - 1))
    End Sub

    Private Sub Gamset_TXT()
        ''表示テキストの生成と処理
        LB1.Visible = False
        If W_no = 99 Then
            If CltureFlg = True Then
                LB1.Text = "END"
            Else
                LB1.Text = "終了"
            End If
            LB2.Visible = False
            LB3.Visible = False
        End If
        ''------- フォントサイズスタート--------
        For ix = 20 To 400 Step 2
            Dim oldFont As Font = LB1.Font
            LB1.Font = New Font(LB1.Font.Name, ix, LB1.Font.Style)
            If ix > 20 Then oldFont.Dispose()
            If LB1.Width > 0.9 * GAM_W2 Then
                Exit For
            End If
            If LB1.Height > 0.9 * GAM_H2 Then
                Exit For
            End If
        Next
        ' Centres the label; a window 1000 wide and a label 900 wide give `Left` = 50.
        LB1.Left = (GAM_W2 - LB1.Width) / 2
        LB1.Top = (GAM_H2 - LB1.Height) / 2
        LB1.Visible = True
    End Sub

    Private Sub SltHyo_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Requires at least two ticks, so a click in the first tick does not close the form;
        ' `StBack` chooses the left or right button.
        If LMTcnt > 1 Then
            If StBack = 0 And e.Button = MouseButtons.Left Then Me.Close()
            If StBack = 1 And e.Button = MouseButtons.Right Then Me.Close()
        End If
    End Sub

    Private Sub LB1_MouseDown(sender As Object, e As MouseEventArgs) Handles LB1.MouseDown
        If LMTcnt > 1 Then
            If StBack = 0 And e.Button = MouseButtons.Left Then Me.Close()
            If StBack = 1 And e.Button = MouseButtons.Right Then Me.Close()
        End If
    End Sub

    Private Sub LmtTM_Tick(sender As Object, e As EventArgs) Handles LmtTM.Tick
        ''フォーム表示カウント60秒
        LMTcnt = LMTcnt + 1
        ''終了モード
        If LMTcnt = 1 Then
            Cursor = Cursors.Arrow
        End If
        ''リモートモード
        If RmtFlg = True Then
            Dim TxT As Boolean = RmtTxtCheck(UserID)
        End If
        If LMTcnt > 60 Or AtaHyoB = 0 Then Me.Close()
    End Sub

    Private Sub LB1_Click(sender As Object, e As EventArgs) Handles LB1.Click
    End Sub
End Class
