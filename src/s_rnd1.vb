' A settings form for a lottery draw that shows, edits and saves up to eight prize rows, each with
' a set count, a count already drawn and a derived probability, plus a grand total, a remaining
' count and miss figures. On load it calls KanriRead and RndSetRead, binds its row text boxes by
' name into three parallel arrays and copies the shared module values into them through DL_DATA.
' Each edited count is checked in a Validating handler, put back to the value saved on Enter when
' it breaks a limit, and then KEISAN recomputes the remaining count, misses and probabilities from
' the boxes. Shared values change only on Save, which copies the boxes out through up_data before
' calling RndSetWrite, except ZENSUU, which TOTAL's validation sets at once.
Imports SLLOT7.A_main
Imports SLLOT7.A_uty
Imports SLLOT7.A_start

Public Class S_rnd1
    ''' <summary>
    ''' One value shared by all editable boxes: each Enter handler stores the box's text, and the
    ''' matching Validating handler writes it back when the entry is rejected. This works because a
    ''' box gets Enter before its own Validating.
    ''' </summary>
    Dim PreDat As String

    Private Sub S_rnd1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Control names built in Load ("TxtS0" to "TxtS7" and so on), used only to look the boxes up
    ''' in Me.Controls.
    ''' </summary>
    Private TxtCtl1(7) As String
    Private TxtCtl2(7) As String
    Private TxtCtl3(7) As String
    ''' <summary>
    ''' Parallel per-row boxes: Txts holds the set count, Txta the count already drawn and Txtk the
    ''' probability. Index i is the same row in all three, and all eight slots are filled even when
    ''' fewer rows are active.
    ''' </summary>
    Private Txts(7) As TextBox
    Private Txta(7) As TextBox
    Private Txtk(7) As TextBox

    Private Sub S_rnd1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        Clture_hyo()
        Try
            ' Both reads run before DL_DATA so the shared arrays and Drm_suu it uses are loaded;
            ' an exception anywhere below is caught, and the rest of the setup is skipped.
            Call KanriRead()
            Call RndSetRead()

            For i = 0 To 7
                TxtCtl1(i) = "TxtS" & i
                TxtCtl2(i) = "Txta" & i
                TxtCtl3(i) = "Txtk" & i
            Next

            'コントロールの代入
            For i = 0 To 7
                ' If a name is not found, the slot stays Nothing and the AddHandler below throws
                ' into the Catch.
                Txts(i) = Me.Controls(TxtCtl1(i))
                Txta(i) = Me.Controls(TxtCtl2(i))
                Txtk(i) = Me.Controls(TxtCtl3(i))
            Next

            For i = 0 To 7
                ' Txtk gets no handlers, since KEISAN fills it and it is never edited.
                AddHandler Txts(i).Enter, AddressOf Txts_Enter
                AddHandler Txts(i).Validating, AddressOf Txts_Validating
                AddHandler Txts(i).KeyDown, AddressOf Txts_KeyDown

                AddHandler Txta(i).Enter, AddressOf Txta_Enter
                AddHandler Txta(i).Validating, AddressOf Txta_Validating
                AddHandler Txta(i).KeyDown, AddressOf Txta_KeyDown
            Next

            Call DL_DATA()

            ' Rows from Drm_suu upward are disabled; with Drm_suu = 8 this loop does not run. Sums
            ' in the handlers stop at Drm_suu - 1, so these rows never count.
            For i = Drm_suu To 7
                Txts(i).Enabled = False
                Txta(i).Enabled = False
                Txtk(i).Enabled = False
            Next

            'ロックする
            For i = 0 To 7
                ' The drawn column is locked by default, and only CK1 unlocks it, together with
                ' TxtO2. TxtO1 and TxtO3 stay read-only because KEISAN fills them.
                Txta(i).ReadOnly = True
                Txtk(i).ReadOnly = True
            Next

            TxtO1.ReadOnly = True
            TxtO2.ReadOnly = True
            TxtO3.ReadOnly = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")

        End Try
    End Sub

    Private Sub Clture_hyo()
        ' Captions change to English only when CltureFlg is True; otherwise the designer captions
        ' stay.
        If CltureFlg = True Then

            Me.Text = "Setting the  Number of lottery"
            LB1.Text = "Total number"  ''''合計
            LB2.Text = "Left" ''''残数
            LB3.Text = "Nnumber" ''個数
            LB4.Text = "Lost" ''既に出た数
            LB5.Text = "Probability" ''''確率
            LB7.Text = "Miss" ''''ハズレ
            LB6.Text = "(Lock)"   ''''（しない）
            CK1.Text = "Change in the number of Lost"       ''''既に出た数の変更
            CmdNew.Text = "New" ''''新規
            CmdCL.Text = "Clear" ''''クリア
            CmdUpd.Text = "Save"  ''''登録
        End If
    End Sub

    Private Sub DL_DATA()
        Dim i As Integer

        'データのコピー
        For i = 0 To Drm_suu - 1
            ' The "#" format shows zero as an empty box, and Val("") reads back as 0, so blanks
            ' and zeros round-trip alike. "0.00000;#;#" shows five decimals for positive values
            ' and a blank for zero.
            Txts(i).Text = Format$(HONSUU(i), "#")
            Txta(i).Text = Format$(ATASUU(i), "#")
            Txtk(i).Text = Format$(KAK_P1(i), "0.00000;#;#")
        Next

        TOTAL.Text = Format$(ZENSUU, "#") ''''合計
        TxtO1.Text = Format$(KAK_OUT1, "#")      ''''外れ
        TxtO2.Text = Format$(KAK_OUT2, "#")      ''''外れ
        TxtO3.Text = Format$(KAK_OUT3, "0.00000;#;#")  ''''外れ
        ZANZAN.Text = Format$(残本数, "#")      ''''残数
    End Sub

    Private Sub up_data()
        Dim i As Integer

        'データのコピー
        For i = 0 To 7
            ' Unlike DL_DATA, this copies back all eight rows, including disabled rows beyond
            ' Drm_suu.
            HONSUU(i) = Val(Txts(i).Text)
            ATASUU(i) = Val(Txta(i).Text)
            KAK_P1(i) = Val(Txtk(i).Text)
        Next

        ZENSUU = Val(TOTAL.Text)
        KAK_OUT1 = Val(TxtO1.Text)
        KAK_OUT2 = Val(TxtO2.Text)
        KAK_OUT3 = Val(TxtO3.Text)

        残本数 = Val(ZANZAN.Text)
    End Sub


    Private Sub Txts_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer

        ' The index GetIndex returns is used straight into Txts, so the sender must be one of the
        ' Txts boxes.
        Index = CtrlArr.GetIndex(sender, Txts)
        Txts(Index).SelectionStart = 0
        Txts(Index).SelectAll()
        PreDat = Txts(Index).Text
    End Sub

    Private Sub Txta_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer

        Index = CtrlArr.GetIndex(sender, Txta)
        Txta(Index).SelectionStart = 0
        Txta(Index).SelectAll()
        PreDat = Txta(Index).Text
    End Sub

    Private Sub Txts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim Index As Integer

        Index = CtrlArr.GetIndex(sender, Txts)
        'キー操作
        If (e.KeyCode = Keys.Return) Or (e.KeyCode = Keys.Down) Then
            ' Handled keeps the key from reaching the box. Down moves through the active set rows,
            ' after the last one it jumps to the first drawn box, and Up from row 0 goes to TOTAL.
            e.Handled = True
            If Index < Drm_suu - 1 Then
                Txts(Index + 1).Focus()
            Else
                Txta(0).Focus()
            End If
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            e.Handled = True
            If Index = 0 Then
                TOTAL.Focus()
            Else
                Txts(Index - 1).Focus()
            End If
            Exit Sub
        End If
    End Sub

    Private Sub Txta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim Index As Integer

        Index = CtrlArr.GetIndex(sender, Txta)

        'キー操作
        If (e.KeyCode = Keys.Return) Or (e.KeyCode = Keys.Down) Then
            e.Handled = True
            ' Down from the last active drawn row goes to TxtO2, and Up from row 0 returns to the
            ' last set box, giving the order TOTAL, set column, drawn column, TxtO2, Save.
            If Index < Drm_suu - 1 Then
                Txta(Index + 1).Focus()
            Else
                TxtO2.Focus()
            End If
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            e.Handled = True
            If Index = 0 Then
                Txts(Drm_suu - 1).Focus()
            Else
                Txta(Index - 1).Focus()
            End If
            Exit Sub
        End If
    End Sub

    Private Sub Txts_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Index As Integer, dat As Long, sum As Long
        Dim i As Integer
        Dim msgAns As Long

        Index = CtrlArr.GetIndex(sender, Txts)
        dat = Val(Txts(Index).Text)

        ' The sum reads the new text, so the new entry is included: with TOTAL 100, other rows 60
        ' and a new entry of 50, 110 > 100 and the entry is rejected.
        sum = 0
        For i = 0 To Drm_suu - 1
            sum = sum + Val(Txts(i).Text)
        Next

        If sum > Val(TOTAL.Text) Then
            If CltureFlg = True Then
                msgAns = MsgBox("The TOTAL number of hits Is too much!", MsgBoxStyle.Exclamation, "Limit")
            Else
                msgAns = MsgBox("当たりの合計が多すぎます！", MsgBoxStyle.Exclamation, "制限")
            End If
            Txts(Index).Text = PreDat
            ' Cancel keeps focus in the box after the old value is put back.
            e.Cancel = True
            Exit Sub
        End If

        ' A set count may not fall below the count already drawn in its row, since KEISAN divides
        ' set minus drawn.
        If Val(Txts(Index).Text) < Val(Txta(Index).Text) Then
            If CltureFlg = True Then
                msgAns = MsgBox("There are too many hits that have already left!", MsgBoxStyle.Exclamation, "Limit")
            Else
                msgAns = MsgBox("既に出た当りが多すぎます！", MsgBoxStyle.Exclamation, "制限")
            End If
            Txts(Index).Text = PreDat
            e.Cancel = True
            Exit Sub
        End If

        '自動計算
        Call KEISAN()
        ' The box is reformatted after KEISAN, so an entry of "0" becomes blank.
        Txts(Index).Text = Format$(Val(Txts(Index).Text), "#")
    End Sub

    Private Sub Txta_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Index As Integer
        Dim msgAns As Long

        Index = CtrlArr.GetIndex(sender, Txta)

        ' Only this row's limit is checked here; the drawn total against TOTAL is checked in
        ' TxtO2_Validating.
        If Val(Txta(Index).Text) > Val(Txts(Index).Text) Then
            If CltureFlg = True Then
                msgAns = MsgBox("The number of hits is too many than the number of settings!", MsgBoxStyle.Exclamation, "Limit")
            Else
                msgAns = MsgBox("当たった数が設定数より多すぎます！", MsgBoxStyle.Exclamation, "制限")
            End If
            Txta(Index).Text = PreDat
            e.Cancel = True
            Exit Sub
        End If

        '自動計算
        Call KEISAN()
        Txta(Index).Text = Format$(Val(Txta(Index).Text), "#")

    End Sub

    Private Sub KEISAN()
        Dim i As Integer
        Dim ka1, ka2 As Long
        Dim gok1, gok2 As Single

        ' Example: TOTAL 100, rows set 10 and 5 with 2 and 0 drawn, TxtO2 3. Then ka1 = 15, ka2 =
        ' 2, ZANZAN = 95, TxtO1 = 85, probabilities 8/95 = 0.08421 and 5/95 = 0.05263, TxtO3 =
        ' 0.86316.
        ka1 = 0 : ka2 = 0
        For i = 0 To Drm_suu - 1
            ka1 = ka1 + Val(Txts(i).Text)
            ka2 = ka2 + Val(Txta(i).Text)
        Next

        ' Remaining count is the total minus drawn hits minus drawn misses. CStr keeps the sign of
        ' a negative result and shows zero as "0", unlike the "#"-formatted boxes.
        ZANZAN.Text = CStr(Val(TOTAL.Text) - ka2 - Val(TxtO2.Text))

        ' Misses in the setting: every item in TOTAL not given to a prize row.
        TxtO1.Text = Format$(Val(TOTAL.Text) - ka1, "#")

        For i = 0 To Drm_suu - 1
            ' When fewer than one item remains, the division is skipped and each Txtk keeps its
            ' previous text.
            If Val(ZANZAN.Text) >= 1 Then
                Txtk(i).Text = Format$((Val(Txts(i).Text) - Val(Txta(i).Text)) / Val(ZANZAN.Text), "0.00000;#;#")
            End If
        Next

        gok1 = 0 : gok2 = 0
        For i = 0 To Drm_suu - 1
            ' Summing the rounded five-decimal texts means their rounding carries into the miss
            ' probability.
            gok1 = gok1 + Val(Txtk(i).Text)
        Next
        TxtO3.Text = Format$((1 - gok1), "0.00000;#;#")

    End Sub

    Private Sub TOTAL_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOTAL.Enter
        TOTAL.SelectionStart = 0
        TOTAL.SelectAll()
        PreDat = TOTAL.Text
    End Sub

    Private Sub TOTAL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TOTAL.KeyDown
        'キー操作
        If (e.KeyCode = Keys.Return) Or (e.KeyCode = Keys.Down) Then
            ' Only Return and Down are handled, moving to the first set box.
            Txts(0).Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TOTAL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TOTAL.Validating
        Dim i As Integer
        Dim sum As Long
        Dim msgAns As Long

        sum = 0
        For i = 0 To Drm_suu - 1
            sum = sum + Val(Txts(i).Text)
        Next

        ' A total smaller than the set counts is put back to PreDat, but the event is not
        ' cancelled, so focus still moves on.
        If sum > Val(TOTAL.Text) Then
            If CltureFlg = True Then
                msgAns = MsgBox("There are too few of them!", MsgBoxStyle.Exclamation, "Limit")
            Else
                msgAns = MsgBox("本数が少なすぎます！", MsgBoxStyle.Exclamation, "制限")
            End If
            TOTAL.Text = PreDat
            Exit Sub
        End If

        '自動計算
        Call KEISAN()
        ' ZENSUU is updated here at once, before Save.
        ZENSUU = Val(TOTAL.Text)

        TOTAL.Text = Format$(ZENSUU, "#")
    End Sub

    Private Sub CK1_CheckedChanged(sender As Object, e As EventArgs) Handles CK1.CheckedChanged
        Dim i As Integer
        ' Unchecked locks the drawn column and TxtO2; checked unlocks them, but only for active
        ' rows.
        If CK1.CheckState = CheckState.Unchecked Then
            If CltureFlg = True Then
                LB6.Text = "（Lock)" ''（しない）

            Else
                LB6.Text = "（しない）" ''（しない）
            End If
            For i = 0 To Drm_suu - 1
                Txta(i).ReadOnly = True
            Next
            TxtO2.ReadOnly = True
        Else
            If CltureFlg = True Then
                LB6.Text = "（Free)" ''（する）
            Else
                LB6.Text = "（する）" ''（する）
            End If

            For i = 0 To Drm_suu - 1
                Txta(i).ReadOnly = False
            Next
            TxtO2.ReadOnly = False
        End If
    End Sub

    Private Sub CmdCL_Click(sender As Object, e As EventArgs) Handles CmdCL.Click
        Dim msgAns As Long
        Dim i As Short

        If CltureFlg = True Then
            msgAns = MsgBox("Zero out a hit that has already been struck." & vbCrLf &
                            "May I?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirm")
        Else
            msgAns = MsgBox("既当数をクリア(ゼロ)します。" & vbCrLf &
                            "よろしいですか？", MsgBoxStyle.Information + vbYesNo, "確認")
        End If

        ' Clears all drawn and probability boxes and the drawn misses, then KEISAN rebuilds the
        ' remaining count, misses and probabilities from the set counts and total. Unchecking CK1
        ' also fires CheckedChanged when it was checked.
        If msgAns = vbYes Then
            For i = 0 To 7
                Txta(i).Text = "" '既に出た数
                Txtk(i).Text = ""  '確率
            Next

            CK1.CheckState = CheckState.Unchecked
            For i = 0 To Drm_suu - 1
                Txta(i).ReadOnly = True
            Next

            TxtO2.ReadOnly = True '既に出た外れ
            TxtO2.Text = "" '既に出た数
            TxtO3.Text = ""  '確率

            Call KEISAN()
            TOTAL.Focus()
        End If
    End Sub

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        ' Any runtime error below, including inside up_data or RndSetWrite, jumps to ERR_CmdUpd.
        On Error GoTo ERR_CmdUpd

        Dim msgAns As Long

        If CltureFlg = True Then
            msgAns = MsgBox("Do you want to save your settings?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirm")
        Else
            msgAns = MsgBox("設定を登録しますか？", MsgBoxStyle.Exclamation + vbYesNo, "確認")
        End If

        If msgAns <> vbYes Then Exit Sub

        ' up_data runs first so the shared values hold the boxes' contents when RndSetWrite is
        ' called.
        Call up_data()
        Call RndSetWrite()

        If CltureFlg = True Then
            msgAns = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
        Else
            msgAns = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        End If

        ' Close raises FormClosed, which disposes the form.
        Me.Close()
        Exit Sub

' After the message the form closes anyway; shared values already copied by up_data stay changed.
ERR_CmdUpd:
        If CltureFlg = True Then
            msgAns = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation, "Error")
        Else
            msgAns = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        End If

        Me.Close()
    End Sub

    Private Sub TxtO2_Enter(sender As Object, e As EventArgs) Handles TxtO2.Enter
        TxtO2.SelectionStart = 0
        TxtO2.SelectAll()

        PreDat = TxtO2.Text
    End Sub

    Private Sub TxtO2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtO2.KeyDown
        'キー操作
        If (e.KeyCode = Keys.Return) Or (e.KeyCode = Keys.Down) Then
            ' Down or Return goes to Save, and Up goes back to the last active drawn box.
            CmdUpd.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            e.Handled = True
            Txta(Drm_suu - 1).Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TxtO2_Validating(
        sender As Object,
        e As System.ComponentModel.CancelEventArgs
        ) Handles TxtO2.Validating

        Dim i As Integer
        Dim sum As Long
        Dim msgAns As Long

        sum = 0
        For i = 0 To Drm_suu - 1
            sum = sum + Val(Txta(i).Text)
        Next

        ' Drawn hits plus drawn misses may not exceed TOTAL, which keeps ZANZAN from going
        ' negative: with TOTAL 100 and 20 drawn, TxtO2 85 gives 105 and is put back, without
        ' cancelling.
        If sum + Val(TxtO2.Text) > Val(TOTAL.Text) Then

            If CltureFlg = True Then
                msgAns = MsgBox("There are too many of them!", MsgBoxStyle.Exclamation, "Limit")
            Else
                msgAns = MsgBox("本数が多すぎます！", MsgBoxStyle.Exclamation, "制限")
            End If
            TxtO2.Text = PreDat
            Exit Sub
        End If

        '自動計算
        Call KEISAN()
        TxtO2.Text = Format$(Val(TxtO2.Text), "#")
    End Sub

    Private Sub CmdNew_Click(sender As Object, e As EventArgs) Handles CmdNew.Click
        Dim msgAns As Long
        Dim i As Integer

        If CltureFlg = True Then
            msgAns = MsgBox(" Clear (zero) all totals and counts." & vbCrLf &
                            "May I？", MsgBoxStyle.Information + vbYesNo, "Confirm")
        Else
            msgAns = MsgBox("合計および本数のすべてのクリア(ゼロ)にします。" & vbCrLf &
                            "よろしいですか？", MsgBoxStyle.Information + vbYesNo, "確認")
        End If

        ' Everything is blanked but KEISAN is not called, so the computed boxes stay empty until
        ' the next validated edit; shared values change only on Save.
        If msgAns = vbYes Then
            For i = 0 To 7
                Txts(i).Text = ""  '本数
                Txta(i).Text = "" '既に出た数
                Txtk(i).Text = ""  '確率
            Next

            CK1.CheckState = CheckState.Unchecked
            For i = 0 To Drm_suu - 1
                Txta(i).ReadOnly = True
            Next

            TxtO2.ReadOnly = True '既に出た外れ

            TOTAL.Text = ""  '合計本数
            ZANZAN.Text = ""  '残り本数
            TxtO1.Text = "" '本数外れ
            TxtO2.Text = "" '既に出た外れ
            TxtO3.Text = ""  '確率

            TOTAL.Focus()
        End If
    End Sub
End Class
