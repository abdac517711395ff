''' <summary>
''' Form that resets every setting to factory defaults, with prompts in English or Japanese
''' depending on A_start.CltureFlg. Checking CK1 unlocks CmdU. Clicking it asks for two Yes
''' confirmations, then calls A_start.Init_DelFileFolder, reports the result, sets A_main.InitEndFlg
''' and ends the application so the reset applies on the next start. On load, labels switch to
''' English only when the flag is set; otherwise the designer texts stay.
''' </summary>
Public Class S_tr6

    '/// <summary>
    '/// 【CmdU_Click】クリック処理
    '/// </summary>
    Private Sub CmdU_Click(sender As Object, e As EventArgs) Handles CmdU.Click

        ' Holds each MsgBox answer, which is compared against vbYes.
        Dim InG_retValue As Long

        '********************************************************************************


        If A_start.CltureFlg Then
            InG_retValue = MsgBox("All settings will return to factory defaults at next startup." & vbCrLf &
                              "Do you want to run it?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Check")

            ' Any answer other than Yes, including closing the box, leaves before anything is
            ' deleted.
            If InG_retValue <> vbYes Then
                Exit Sub
            End If
        Else
            InG_retValue = MsgBox("次回の起動時にすべての設定が出荷時に戻ります。" & vbCrLf &
                              "実行しますか?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "確認")

            If InG_retValue <> vbYes Then
                Exit Sub
            End If

        End If

        '2度目の確認
        If A_start.CltureFlg Then
            InG_retValue = MsgBox("Are you sure you want to run it?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Reconfirmation")
        Else
            InG_retValue = MsgBox("本当に実行します？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "再確認")
        End If

        ' Both prompts must be accepted before deletion runs, so one stray click cannot trigger
        ' it.
        If InG_retValue <> vbYes Then
            Exit Sub
        End If

        'INIファイルを削除
        Call A_start.Init_DelFileFolder()

        If A_start.CltureFlg Then
            InG_retValue = MsgBox("Executed!　Restart the software.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, "Processing Result")

        Else
            InG_retValue = MsgBox("実行しました！　再度、ソフトウェアを起動してください。", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, "処理結果")

        End If

        '初期化終了を管理するフラグ
        A_main.InitEndFlg = True

        ' Close raises FormClosed, which disposes the form; the End that follows then stops the
        ' whole program, so the caller never resumes with the deleted settings.
        Me.Close()
        End

    End Sub

    '/// <summary>
    '/// 【CK1_CheckedChanged】クリック処理
    '/// </summary>
    Private Sub CK1_CheckedChanged(sender As Object, e As EventArgs) Handles CK1.CheckedChanged

        ' CmdU can be clicked only while CK1 is checked, so the reset needs two deliberate
        ' actions.
        If CK1.Checked Then
            CmdU.Enabled = True
        Else
            CmdU.Enabled = False

        End If

    End Sub

    '/// <summary>
    '/// 【画面が初めて開かれる前】処理
    '/// </summary>
    Private Sub S_tr6_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Texts are only overridden for the English culture flag; when it is False the Japanese
        ' designer texts remain.
        Call Clture_Hyo()

    End Sub

    Private Sub Clture_Hyo()
        '***************************************************************************
        '*    画面の表示
        '***************************************************************************

        If A_start.CltureFlg = True Then
            Me.Text = "Initialization"
            LB1.Text = "Default setting"

            LB2.Text = "Reset all settings back to the default settings and perform a system re-setup."
            CK1.Text = "Lock"
            CmdU.Text = "Go"

        End If
    End Sub

    Private Sub S_tr6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '--------------------------------------------------------------------
        '   Disposeの呼び出し
        '--------------------------------------------------------------------

        Me.Dispose()

    End Sub
End Class
