' Lets the user view and adjust per-row probabilities held in A_main, for up to eight rows of
' which the first Drm_suu are active. Load looks up four columns of text boxes by name, hooks the
' editable Tttm column, reads files, clears every box, then fills them from A_main. KEISAN and the
' Tttm validation keep the Tttm values summing to at most 1 and show the remainder as KakDft1 in
' TxtO4. Saving copies the form values back to A_main through up_data before the write calls.
Option Strict Off
Option Explicit On
Public Class S_rnd2

    ''' <summary>
    ''' Text of the Tttm box last entered, kept so Validating can put it back when the new total
    ''' exceeds 1.
    ''' </summary>
    Private PreDat As String

    'メモリの確保
    Private TxtCtl1(7) As String
    Private TxtCtl2(7) As String
    Private TxtCtl3(7) As String
    Private TxtCtl4(7) As String
    ''' <summary>
    ''' Row i of Ttts, Ttta, Tttk and Tttm is the same row; DL_DATA fills them with HONSUU, HONSUU
    ''' minus ATASUU, KAK_P1 and KAK_P2.
    ''' </summary>
    Private Ttts(7) As TextBox
    Private Ttta(7) As TextBox
    Private Tttk(7) As TextBox
    Private Tttm(7) As TextBox

    Private Sub S_rnd2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Short

        Clture_hyo() '表示文言

        Try

            For I = 0 To 7
                TxtCtl1(I) = "TxtS" & I
                TxtCtl2(I) = "Txta" & I
                TxtCtl3(I) = "Txtk" & I
                TxtCtl4(I) = "TxtM" & I
            Next

            'テキストボックスコントロールの配列 

            For I = 0 To 7
                ' A name not found among the form's direct controls leaves Nothing here, and the
                ' first use in Data_Init then throws into the Catch below.
                Ttts(I) = Me.Controls(TxtCtl1(I))
                Ttta(I) = Me.Controls(TxtCtl2(I))
                Tttk(I) = Me.Controls(TxtCtl3(I))
                Tttm(I) = Me.Controls(TxtCtl4(I))
            Next

            'イベントプロシージャの登録

            For I = 0 To A_main.Drm_suu - 1

                ' Only active rows get handlers, so Drm_suu must not exceed 8 or these arrays are
                ' indexed past their end.
                AddHandler Tttm(I).Enter, AddressOf Tttm_Enter
                AddHandler Tttm(I).Validating, AddressOf Tttm_Validating
                AddHandler Tttm(I).KeyDown, AddressOf Tttm_KeyDown

            Next

            'ファイル読み込み

            Call KanriRead()
            Call RndSetRead()
            Call UsrRndRead()

            'フォームコントロールの初期化

            Call Data_Init()
            ' Data_Init must run first, because it blanks all rows and DL_DATA then refills only
            ' the active ones; KEISAN runs last so TxtO4 comes from the loaded Tttm sum.
            Call DL_DATA()
            Call KEISAN()

            Tttm(0).Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    Private Sub Clture_hyo() '表示文言
        If A_start.CltureFlg Then
            Me.Text = "Probability adjustment"
            LB1.Text = "Total Number"
            LB2.Text = "Left" '残
            LB3.Text = "Number" '本数
            LB4.Text = "Left" '残り
            LB5.Text = "Adjust" '確率
            LB6.Text = "Set adj" '任意
            LB7.Text = "Lose" 'ハズレ
            CmdUpd.Text = "Save"
            CK1.Text = "Change in the Set Adj"
            LBX1.Text = "(Lock)" '（しない）
        End If
    End Sub
    Private Sub Tttm_Enter(ByVal sender As Object, ByVal e As EventArgs)
        'テキストボックスのエンター処理
        '内容をすべて選択して保存

        Dim Index As Short

        Index = CtrlArr.GetIndex(sender, Tttm)

        Tttm(Index).SelectionStart = 0

        Tttm(Index).SelectAll()

        PreDat = Tttm(Index).Text
    End Sub
    Private Sub Tttm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim Index As Short
        Index = CtrlArr.GetIndex(sender, Tttm)

        ' Return or Down moves to the next active row and wraps from the last one to row 0; Up
        ' from row 0 goes to the Save button instead.
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
            'Enterキー
            e.Handled = True
            If Index < A_main.Drm_suu - 1 Then
                Tttm(Index + 1).Focus()
            Else
                Tttm(0).Focus()
            End If

        ElseIf e.KeyCode = Keys.Up Then
            'UP SIFTキー
            e.Handled = True
            If Index = 0 Then
                CmdUpd.Focus()
            Else
                Tttm(Index - 1).Focus()
            End If

        End If
    End Sub
    Private Sub Tttm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Index As Short
        Dim Chk As Single
        Dim Tmp As Single
        Dim Ret As Long
        Dim I As Integer
        Index = CtrlArr.GetIndex(sender, Tttm)
        Tmp = Val(Tttm(Index).Text) 'これから比較するテキストボックス
        Chk = 0

        ' Sums every active row, the edited one included; Val gives 0 for blank or non-numeric
        ' text, so 0.3, 0.5 and 0.3 total 1.1 and are rejected.
        For I = 0 To A_main.Drm_suu - 1
            Chk = Chk + Val(Tttm(I).Text)
        Next
        If Chk > 1.0 Then
            If A_start.CltureFlg Then
                Ret = MsgBox("Total is up to 1!", MsgBoxStyle.Exclamation, "limit")
            Else
                Ret = MsgBox("合計が1を超えています!", MsgBoxStyle.Exclamation, "制限")
            End If
            ' Restoring the entered value and cancelling keeps focus in this box.
            Tttm(Index).Text = PreDat  '前の値に戻す
            e.Cancel = True
        Else
            Call KEISAN()
            ' The zero section "#" shows 0 as blank, and positives get five decimals, so 0.25
            ' shows as "0.25000".
            Tttm(Index).Text = Format(Val(Tttm(Index).Text), "0.00000;#;#") '0入力時のゼロサプレス
        End If
    End Sub

    Private Sub Data_Init()   'フォームコントロールの初期化
        Dim I As Short

        TOTAL.ReadOnly = True
        ZANZAN.ReadOnly = True

        For I = 0 To 7

            Ttts(I).Text = ""
            Ttta(I).Text = ""
            Tttk(I).Text = ""
            Tttm(I).Text = ""

        Next
        TxtO1.Text = ""
        TxtO2.Text = ""
        TxtO3.Text = ""
        TxtO4.Text = ""



        ' Rows from Drm_suu to 7 are disabled and greyed; with Drm_suu equal to 8 this loop does
        ' not run.
        For I = A_main.Drm_suu To 7

            Ttts(I).Enabled = False
            Ttta(I).Enabled = False
            Tttk(I).Enabled = False
            Tttm(I).Enabled = False

            Ttts(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&HE0E0E0)
            Ttta(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&HE0E0E0)
            Tttk(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&HE0E0E0)
            Tttm(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&HE0E0E0)
        Next I
    End Sub
    Private Sub KEISAN()
        Dim I As Integer
        Dim MIFX As Single
        MIFX = 0.0
        For I = 0 To A_main.Drm_suu - 1
            ' Remainder is 1 minus the Tttm sum, e.g. 0.2 and 0.3 give 0.5, shown as "0.50000"; a
            ' sum of exactly 1 leaves TxtO4 blank.
            MIFX = MIFX + Val(Tttm(I).Text)
        Next
        'モード１での残り確率　計算

        A_main.KakDft1 = 1 - MIFX  'モード１での残り確率の計算
        TxtO4.Text = Format(A_main.KakDft1, "0.00000;#;#")

    End Sub
    Private Sub CK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged

        ' Unchecked makes the Tttm boxes read-only and tinted; checked makes them editable on
        ' white.
        If CK1.Checked = False Then
            If CltureFlg = True Then
                LBX1.Text = "（Lock）"
            Else
                LBX1.Text = "（しない）"
            End If
            For I As Integer = 0 To A_main.Drm_suu - 1

                Tttm(I).ReadOnly = True
                Tttm(I).BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
            Next
        Else
            If CltureFlg = True Then
                LBX1.Text = "（Free）"
            Else
                LBX1.Text = "（する）"
            End If
            For I As Integer = 0 To A_main.Drm_suu - 1

                Tttm(I).ReadOnly = False
                Tttm(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&HFFFFFF)
            Next
        End If

        '確率を変更する可/不可
        If A_main.KaKuse1 = False And CK1.Checked = True Then
            A_main.KaKuse1 = True
        ElseIf A_main.KaKuse1 = True And CK1.Checked = False Then
            '前のままに
            A_main.KaKuse1 = False
            ' On turning the option off, each Tttm value reverts to the Tttk text from the same
            ' row.
            For I As Integer = 0 To A_main.Drm_suu - 1

                Tttm(I).Text = Tttk(I).Text

            Next
        End If

        ' Sets KaKuse1 in every case, so the assignments above matter only for choosing which
        ' branch runs.
        A_main.KaKuse1 = CK1.Checked
        Call KEISAN()
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        Dim ret As Long

        ' Any error in the copy-back or the writes shows the data error and closes the form.
        On Error GoTo Error_Renamed

        If A_start.CltureFlg Then
            ret = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmation")
        Else
            ret = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If ret <> MsgBoxResult.Yes Then Exit Sub

        ' Copies the form values into A_main before the writes so they store what is on screen.
        Call up_data() 'データの転送

        Call UsrRndWrite()
        Call RndSetWrite()

        If A_start.CltureFlg Then
            ret = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
        Else
            ret = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        End If
        Me.Close()
        Exit Sub

Error_Renamed:

        If A_start.CltureFlg Then
            ret = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error")
        Else
            ret = MsgBox("データが不正です。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "登録エラー")
        End If
        Me.Close()

    End Sub
    Private Sub DL_DATA() 'データロード
        Dim I As Short

        For I = 0 To A_main.Drm_suu - 1

            Ttts(I).Text = Format(A_main.HONSUU(I), "#")
            ' Remaining count per row, e.g. 10 minus 3 shows "7"; a zero result shows blank.
            Ttta(I).Text = Format(A_main.HONSUU(I) - A_main.ATASUU(I), "#")
            Tttk(I).Text = Format(A_main.KAK_P1(I), "0.00000;#;#")
            Tttm(I).Text = Format(A_main.KAK_P2(I), "0.00000;#;#")


        Next


        TxtO3.Text = Format(A_main.KAK_OUT3, "0.00000;#;#")
        TxtO4.Text = Format(A_main.KakDft1, "0.00000;#;#")

        TOTAL.Text = Format(A_main.ZENSUU, "#")
        ZANZAN.Text = Format(A_main.残本数, "#")

        TxtO1.Text = Format(A_main.KAK_OUT1, "#")
        ' TxtO2 is KAK_OUT1 minus KAK_OUT2, formatted the same way.
        TxtO2.Text = Format((A_main.KAK_OUT1 - A_main.KAK_OUT2), "#")
        CK1.Checked = A_main.KaKuse1
        ' Only the checked case sets the boxes editable here; the unchecked appearance is left to
        ' CK1_CheckedChanged.
        If A_main.KaKuse1 = True Then

            For I = 0 To A_main.Drm_suu - 1
                Tttm(I).ReadOnly = False
                Tttm(I).BackColor = System.Drawing.ColorTranslator.FromWin32(&HFFFFFF)
            Next

        End If
    End Sub
    Private Sub up_data() 'データセットバック

        ' All eight rows are copied; inactive rows were blanked by Data_Init, so Val stores 0 for
        ' them.
        For I As Integer = 0 To 7
            A_main.KAK_P2(I) = Val(Tttm(I).Text)
        Next
        ' KakDft1 is read back from its five-decimal text, so it is rounded, and a blank box gives
        ' 0.
        A_main.KakDft1 = Val(TxtO4.Text)
        A_main.KaKuse1 = CK1.Checked
    End Sub

End Class
