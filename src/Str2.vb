' Runs a draw test on a form: each press of Go makes up to ZENSUU draws, one row per draw, shown
' in List1 and saveable as a text file. Each draw picks three random display symbols, reloads the
' shared probability state from kakurnd1.dat, makes a weighted pick that may turn the row into a
' hit, recomputes the probabilities from what is left, and writes the state back. The state lives
' in A_main fields, so each step reads and writes those shared arrays rather than local copies.
' Clear resets that state and rewrites the file, and so does closing the form unless the user
' chose to keep a draw already in progress.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Public Class Str2
    ''' <summary>
    ''' Displayed symbols, each from 1 to Drm_suu. Data_cr picks them at random, and 確率調整 overwrites
    ''' all three with the same symbol on a hit.
    ''' </summary>
    Private SD1 As Integer, SD2 As Integer, SD3 As Integer
    Private K As Integer
    ''' <summary>
    ''' 本数OVER sets this on every call, and CmdGO ends its loop when it is True after Data_cr.
    ''' </summary>
    Private HonsuuCHK As Boolean

    ''' <summary>
    ''' Row counter printed at the start of each list line. It is reset to 0 on load and on Clear,
    ''' so numbering restarts at 1.
    ''' </summary>
    Private NM7 As Long
    Private NMM As String
    ''' <summary>
    ''' Stop request. CmdStp sets it, and the Go loop sees it after Application.DoEvents.
    ''' </summary>
    Private MKstp As Boolean

    ''' <summary>
    ''' True when the user declined the test on load. It makes FormClosing skip the reset, so the
    ''' stored draw is kept.
    ''' </summary>
    Private DataHozi As Boolean

    'Variables for modifying probabilities
    Private BKAK_P2(15) As Single   'Probability
    Private BKakDft1 As Single     'Conversion unit
    Private BKakUse1 As Boolean    'Conversion flag

    'Winning results
    Private Shon1 As Long
    Private Shon2 As Long
    Private Shon3 As Long
    Private Shon4 As Long
    Private Shon5 As Long               'remaining
    Private SDD1 As Integer             '4 * (SD1 - 1)
    Private SDD2 As Integer             '4 * (SD2 - 1)
    Private SDD3 As Integer             '4 * (SD3 - 1)
    Private ReachPer As Single          'Special Reach Determinant
    ''' <summary>
    ''' On a miss 確率調整 sets this to 99, so no symbol index in 確率変更計算 matches it.
    ''' </summary>
    Private SDnum As Integer            'for determining winning result
    Private DummyNM As Integer          'Dummy

    ''' <summary>
    ''' Refuses to run while KAK_OUT2 is nonzero, that is, while misses from an earlier run are
    ''' still stored, so a test starts from a cleared state. Each loop iteration is one call to
    ''' Data_cr, so the row count equals the number of completed iterations.
    ''' </summary>
    Private Sub CmdGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGO.Click
        Dim cnt As Long, nn As Long

        If A_main.KAK_OUT2 <> 0 Then
            If A_start.CltureFlg = True Then
                nn = MsgBox("Clear and then execute.", MsgBoxStyle.Information, "Confirm")
            Else
                nn = MsgBox("クリアしてから実行してください。", MsgBoxStyle.Information, "確認")
            End If
            Exit Sub
        End If

        If A_start.CltureFlg = True Then
            nn = MsgBox("Do you want to test the lottery?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirm")
        Else
            nn = MsgBox("抽選をテストしますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        If nn <> MsgBoxResult.Yes Then Exit Sub

        Shon1 = 0
        Shon2 = 0
        Shon3 = 0
        Shon4 = 0
        Shon5 = 0

        If Shon1 + Shon2 + Shon3 + Shon4 > A_main.ZENSUU Then
            If A_start.CltureFlg = True Then
                nn = MsgBox("That's more than the total number of units!" & vbCrLf & "Please redo the settings.", MsgBoxStyle.Exclamation, "Caution")
            Else
                nn = MsgBox("トータルの本数より多い!" & vbCrLf & "設定をやり直してください。", MsgBoxStyle.Exclamation, "注意")
            End If
            Exit Sub
        End If

        ' All four counts are zeroed just above, so Shon5 equals ZENSUU here.
        Shon5 = A_main.ZENSUU - (Shon1 + Shon2 + Shon3 + Shon4) 'First, reduce the number of remaining

        LB1.Visible = True
        CmdStp.Visible = True
        MKstp = False

        ' One draw per unit. The loop can also end early through 本数OVER once hits plus misses
        ' reach ZENSUU.
        For cnt = 1 To A_main.ZENSUU
            ' Lets the Stop button's click run, so MKstp can change during this long loop.
            Application.DoEvents()
            If MKstp = True Then
                LB1.Visible = False
                CmdStp.Visible = False
                If A_start.CltureFlg = True Then
                    nn = MsgBox("Interrupted.", MsgBoxStyle.Information, "Processing Result")
                Else
                    nn = MsgBox("中断しました!", MsgBoxStyle.Information, "処理結果")
                End If
                Exit Sub
            End If

            Call Data_cr()
            If HonsuuCHK = True Then
                If A_start.CltureFlg = True Then
                    nn = MsgBox("Could not create up to a set number of units!", MsgBoxStyle.Exclamation, "Processing Result")
                Else
                    nn = MsgBox("設定本数まで作成できませんでした!", MsgBoxStyle.Exclamation, "処理結果")
                End If
                Exit Sub
            End If

            If A_start.CltureFlg = True Then
                ' The # format prints the count without padding, so 42 shows as 42.
                LB1.Text = "Count " & Format(cnt, "#######")
            Else
                LB1.Text = "件数  " & Format(cnt, "#######")
            End If

        Next cnt


        If A_start.CltureFlg = True Then
            nn = MsgBox("Created by.", MsgBoxStyle.Information, "Processing Result")
        Else
            nn = MsgBox("作成しました。", MsgBoxStyle.Information, "処理結果")
        End If

        LB1.Visible = False
        CmdStp.Visible = False

    End Sub
    ''' <summary>
    ''' Saves each List1 row as its own line. VB WriteLine encloses string values in double quotes,
    ''' so each saved line is quoted.
    ''' </summary>
    Private Sub CmdCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCsv.Click
        Dim i As Integer
        Dim nn As Long
        Dim wfn As String
        Dim fileno1 As Integer
        ' The number is taken before the dialogs so the error handler can close the same number.
        fileno1 = FreeFile()

        If A_start.CltureFlg = True Then
            nn = MsgBox("Do you want to save to a text file?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirm")
        Else
            nn = MsgBox("テキストファイルに保存しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        If nn <> MsgBoxResult.Yes Then Exit Sub

        If List1.Items.Count <= 0 Then
            If A_start.CltureFlg = True Then
                nn = MsgBox("No Data.", MsgBoxStyle.Exclamation, "Caution")
            Else
                nn = MsgBox("データがありません！", MsgBoxStyle.Exclamation, "注意")
            End If
            Exit Sub
        End If

        ' Any error in the dialog or the file writing closes the file and shows a message.
        On Error GoTo Exit_Click
        If A_start.CltureFlg = True Then
            SaveFileDialog1.Title = "Save text file"
            SaveFileDialog1.Filter = "Text File|*.TXT"
        Else
            SaveFileDialog1.Title = "テキストファイルの保存"
            SaveFileDialog1.Filter = "ﾃｷｽﾄﾌｧｲﾙ|*.TXT"
        End If
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        wfn = SaveFileDialog1.FileName

        ' The four-space padding lets Right take 4 characters from short names. An empty name
        ' becomes ".TXT" and is caught below.
        If UCase(A_string.Right("    " & (wfn.ToUpper), 4)) <> ".TXT" Then
            wfn = wfn & ".TXT"
        End If

        If UCase(wfn) = ".TXT" Then
            If A_start.CltureFlg = True Then
                nn = MsgBox("There is no file name!", MsgBoxStyle.Exclamation, "Caution")
            Else
                nn = MsgBox("ファイル名がありません！", MsgBoxStyle.Exclamation, "注意")
            End If
            Exit Sub
        End If

        ' Closing first releases the number in case it was left open. Output mode then recreates
        ' the file and replaces any earlier content.
        FileClose(fileno1)
        FileOpen(fileno1, wfn, OpenMode.Output)
        For i = 0 To List1.Items.Count - 1
            WriteLine(fileno1, List1.Items(i))
        Next i
        FileClose(fileno1)

        If A_start.CltureFlg = True Then
            nn = MsgBox("Created.", MsgBoxStyle.Information, "Result")
        Else
            nn = MsgBox("作成しました。", MsgBoxStyle.Information, "処理結果")
        End If

        Exit Sub

Exit_Click:
        FileClose(fileno1)
        If A_start.CltureFlg = True Then
            nn = MsgBox("Could not save the file." & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "Caution")
        Else
            nn = MsgBox("保存できませんでした。" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "注意")
        End If
        Exit Sub

    End Sub
    ''' <summary>
    ''' Resets counts and probabilities, stores the reset state in kakurnd1.dat and through
    ''' UsrRndWrite, and then empties the list.
    ''' </summary>
    Private Sub CmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr.Click
        Dim i As Long

        If A_start.CltureFlg = True Then
            i = MsgBox("Clear the data. Are you sure?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirm")
        Else
            i = MsgBox("データをクリアします。よろしいですか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        If i <> MsgBoxResult.Yes Then Exit Sub

        CL_KEISAN()
        RndRelWrite_EVC01()
        A_main.UsrRndWrite()

        List1.Items.Clear()

        If A_start.CltureFlg = True Then
            i = MsgBox("Cleared!", MsgBoxStyle.Information, "Result")
        Else
            i = MsgBox("クリアしました！", MsgBoxStyle.Information, "処理結果")
        End If
        ' NM7 goes back to 0, so the next Go run numbers its rows from 1.
        HonsuuCHK = False
        NM7 = 0

    End Sub

    ''' <summary>
    ''' Produces one row: random symbols first, then the weighted draw from the stored state, which
    ''' can replace them with a matching triple. The state file is read before the draw and written
    ''' after the recomputation, so it holds counts that include this row. Returns early without
    ''' writing when 本数OVER reports no draws left.
    ''' </summary>
    Private Sub Data_cr()
        Dim KaKMD As Integer
        Dim 特殊 As Integer
        Dim TokMark As String
        Dim SrcMark As String
        Dim StrSD As String

        Randomize() '乱数の種(シード)を作る
        SD1 = Int(A_main.Drm_suu * Rnd()) + 1
        SD2 = Int(A_main.Drm_suu * Rnd()) + 1
        SD3 = Int(A_main.Drm_suu * Rnd()) + 1

        '乱数の種(シード)を作る
        Randomize()
        ' A reach is only forced when the natural pair chance, in whole percent, is below リーチ確率.
        ' For Drm_suu = 8, KaKMD = Int(12.5) = 12, and with リーチ確率 = 30 a roll of 0 to 29 copies
        ' SD1 into SD2.
        KaKMD = Int(100 * (1 / A_main.Drm_suu))
        特殊 = Int(100 * Rnd())
        If KaKMD < A_main.リーチ確率 Then
            If 特殊 < A_main.リーチ確率 Then
                SD2 = SD1
            End If
        End If

        '3図同ならば再抽選
        Do
            ' Rerolls SD3 until it differs from SD2, so the random symbols cannot form a triple.
            ' Only a hit from 確率調整 produces one.
            If SD2 <> SD3 Then Exit Do
            SD3 = Int(A_main.Drm_suu * Rnd()) + 1
        Loop

        Call RndRelRead_EVC01() 'ランダム抽選データの読み込み

        '在庫が不足なら
        If 本数OVER() = True Then
            Exit Sub
        End If

        ' 確率調整 must run before 確率変更計算, which reads SDnum and the updated ATASUU and KAK_OUT2.
        Call 確率調整()
        Call 確率変更計算()


        Call RndRelWrite_EVC01() 'ランダム抽選データの書き込み
        A_main.UsrRndWrite()

        SDD1 = 4 * (SD1 - 1)
        SDD2 = 4 * (SD2 - 1)
        SDD3 = 4 * (SD3 - 1)

        '特殊リーチかどうかの判定
        Randomize()
        ' An integer from 0 to 99, compared with 特殊リーチ as a percentage.
        ReachPer = Int(100 * Rnd())

        'リーチマークを付けるかどうかの検討
        If SD1 = SD2 Then
            If ReachPer < A_main.特殊リーチ Then
                ' SD1 = SD2 holds for reaches and for hits, so a hit row also gets a reach mark.
                TokMark = "--"
            Else
                TokMark = "- "
            End If
        Else
            TokMark = "  "
        End If
        SrcMark = ""

        If SD1 = SD2 And SD2 = SD3 Then
            ' One star per rank step. With Drm_suu = 8, symbol 1 gets 8 stars and symbol 8 gets 1.
            SrcMark = New String("*", A_main.Drm_suu - SD1 + 1)
        End If

        NM7 = NM7 + 1

        ' Str puts a space before positive numbers. The padding and Right keep the counter in a
        ' 7-character column, so 5 becomes six spaces followed by 5.
        NMM = A_string.Right("       " + Str(NM7), 7)

        ' Each symbol is right-aligned in 2 characters: Str(3) padded and cut gives a space and 3,
        ' while 10 stays 10.
        StrSD = NMM & "   " & A_string.Right("  " & Str(SD1), 2) & " " & A_string.Right("  " & Str(SD2), 2) & " " & A_string.Right("  " & Str(SD3), 2) & "  " & TokMark & "  " & SrcMark
        List1.Items.Add(StrSD)

    End Sub
    ''' <summary>
    ''' Puts the shared state back to the start of a run: no hits, no misses, each symbol's
    ''' probability equal to its stock share, and remaining equal to the total. For HONSUU(i) = 10
    ''' and ZENSUU = 100, KAK_P1(i) becomes 0.1. The divisions are skipped when ZENSUU is below 1,
    ''' which keeps the old values. KAK_P2 is not changed here.
    ''' </summary>
    Private Sub CL_KEISAN()
        Dim i As Integer
        '打数の初期化
        For i = 0 To 7
            A_main.ATASUU(i) = 0
            If A_main.ZENSUU >= 1 Then
                A_main.KAK_P1(i) = A_main.HONSUU(i) / A_main.ZENSUU
            End If
        Next i

        A_main.KAK_OUT2 = 0
        If A_main.ZENSUU >= 1 Then
            A_main.KAK_OUT3 = A_main.KAK_OUT1 / A_main.ZENSUU
        End If
        A_main.残本数 = A_main.ZENSUU
    End Sub
    Private Sub CmdStp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStp.Click
        MKstp = True
    End Sub
    ''' <summary>
    ''' Counts hits over the first Drm_suu symbols plus stored misses against ZENSUU. With ZENSUU =
    ''' 100, 90 hits and 10 misses, it shows the message and returns True. It sets HonsuuCHK to the
    ''' same result, which is how CmdGO learns of it.
    ''' </summary>
    Public Function 本数OVER() As Boolean
        Dim i As Integer
        Dim ATAgoukei As Long
        Dim nn As Long
        ATAgoukei = 0
        For i = 0 To A_main.Drm_suu - 1
            ATAgoukei = ATAgoukei + A_main.ATASUU(i)
        Next i

        If A_main.KAK_OUT2 + ATAgoukei >= A_main.ZENSUU Then
            If A_start.CltureFlg = True Then
                nn = MsgBox("There are no more drawings left. Please clear!", MsgBoxStyle.Information, "Confirm")
            Else
                nn = MsgBox("残り本数がなくなりました。 クリアしてください！", MsgBoxStyle.Information, "確認")
            End If
            本数OVER = True
            HonsuuCHK = True
            Exit Function
        End If
        本数OVER = False
        HonsuuCHK = False

    End Function
    ''' <summary>
    ''' Loads the state in the same order RndRelWrite_EVC01 writes it: for each of 8 slots its
    ''' stock, hits and probability, then the total, the two exclusion counts, the exclusion rate
    ''' and the remaining count. Any read failure shows a message and closes the form.
    ''' </summary>
    Private Sub RndRelRead_EVC01()
        Dim j As Long
        Dim i As Integer
        Dim FileName As String
        Dim fileno1 As Integer
        Dim DumNM As Integer

        fileno1 = FreeFile()

        On Error GoTo ErrRtn
        FileName = A_start.SllotDataFolder & "\kakurnd1.dat"
        FileClose(fileno1)
        FileOpen(fileno1, FileName, OpenMode.Input)

        DumNM = 0
        For i = 0 To 7
            Input(fileno1, A_main.HONSUU(i))
            Input(fileno1, A_main.ATASUU(i))
            Input(fileno1, A_main.KAK_P1(i))
        Next i

        Input(fileno1, A_main.ZENSUU)    '全台数
        Input(fileno1, A_main.KAK_OUT1) '入力データ 除外数
        Input(fileno1, A_main.KAK_OUT2) '入力データ 抽選データ除外数
        Input(fileno1, A_main.KAK_OUT3) '入力データ 除外率
        Input(fileno1, A_main.残本数)

        '本数 <= 打数なら
        For i = 0 To A_main.Drm_suu - 1
            ' A sold-out symbol gets 0 in both arrays. It then adds nothing to the cumulative
            ' total, so the weighted pick cannot stop on it.
            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                A_main.KAK_P1(i) = 0
                A_main.KAK_P2(i) = 0
            End If
        Next i

        FileClose(fileno1)
        Exit Sub
ErrRtn:
        FileClose(fileno1)
        If A_start.CltureFlg = True Then
            j = MsgBox("Data is incorrect.(kakurnd1)", 48 & 0, "FileRead")
        Else
            j = MsgBox("データが不正です。(kakurnd1)", 48 & 0, "FileRead")
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes the state in the order RndRelRead_EVC01 reads it, replacing the file. Changing the
    ''' order on either side breaks the other.
    ''' </summary>
    Private Sub RndRelWrite_EVC01()
        Dim j As Long
        Dim i As Integer
        Dim FileName As String
        Dim fileno1 As Integer

        fileno1 = FreeFile()

        On Error GoTo ErrRtn
        FileName = A_start.SllotDataFolder & "\kakurnd1.dat"
        FileClose(fileno1)
        FileOpen(fileno1, FileName, OpenMode.Output)

        For i = 0 To 7
            WriteLine(fileno1, A_main.HONSUU(i))
            WriteLine(fileno1, A_main.ATASUU(i))
            WriteLine(fileno1, A_main.KAK_P1(i))
        Next i

        WriteLine(fileno1, A_main.ZENSUU) '全台数
        WriteLine(fileno1, A_main.KAK_OUT1) '入力データ 除外数
        WriteLine(fileno1, A_main.KAK_OUT2) '入力データ 抽選データ除外数
        WriteLine(fileno1, A_main.KAK_OUT3) '入力データ 除外率
        WriteLine(fileno1, A_main.残本数)
        FileClose(fileno1)
        Exit Sub
ErrRtn:
        FileClose(fileno1)
        If A_start.CltureFlg = True Then
            j = MsgBox("Data is incorrect.(kakurnd1)", 48 & 0, "FileWrite")
        Else
            j = MsgBox("データが不正です。(kakurnd1)", 48 & 0, "FileWrite")
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Makes the weighted draw for one row. On a hit, all three symbols become the chosen one, its
    ''' hit count rises, and it drops to probability 0 once hits reach stock. On a miss, KAK_OUT2
    ''' counts one more excluded draw. SDnum records the outcome for 確率変更計算.
    ''' </summary>
    Private Sub 確率調整()
        Dim n As Integer
        Dim totKak As Single
        Dim SaiKak As Single
        Dim Kk As Integer
        Dim KAKMax As Boolean '当選があったかどうか

        Kk = 0
        If A_main.KaKuse1 = True Then Kk = 1 '1=変換あり

        KAKMax = False

        Randomize() '乱数の種(シード)を作る
        SaiKak = Rnd()
        totKak = 0

        ' Cumulative pick over KAK_P1, or over KAK_P2 when Kk is 1, as the game picks. With 0.1, 0.2
        ' and SaiKak = 0.25, symbol 2 is chosen because 0.25 < 0.3. If SaiKak reaches the total, no
        ' symbol wins.
        For n = 0 To (A_main.Drm_suu - 1)
            totKak = totKak + If(Kk = 1, A_main.KAK_P2(n), A_main.KAK_P1(n))
            If SaiKak < totKak Then
                SD1 = n + 1
                SD2 = n + 1
                SD3 = n + 1
                A_main.ATASUU(n) = A_main.ATASUU(n) + 1
                If A_main.HONSUU(n) <= A_main.ATASUU(n) Then
                    A_main.KAK_P1(n) = 0
                    A_main.KAK_P2(n) = 0
                End If
                KAKMax = True
                Exit For
            End If
        Next n

        ' 99 is outside the symbol range, so the correction loop in 確率変更計算 finds no match.
        If KAKMax = False Then '当選なし
            A_main.KAK_OUT2 = A_main.KAK_OUT2 + 1
            SDnum = 99
        End If

        If KAKMax = True Then
            SDnum = SD1
        End If

    End Sub
    ''' <summary>
    ''' Recomputes each symbol's probability as its unsold stock over the remaining draws, then
    ''' derives the miss share. Example: ZENSUU = 100, 30 hits and 10 misses give 残本数 = 60, and a
    ''' symbol with HONSUU 10 and 4 hits gets 6 / 60 = 0.1.
    ''' </summary>
    Private Sub 確率変更計算()
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim Joukeisu As Long
        Dim TotStKak As Single
        Dim TotStKak0 As Single
        Dim totKak As Single
        Dim totKak0 As Single
        Dim kakAri As Single
        Dim kakdlt As Single

        Joukeisu = 0


        For i = 0 To A_main.Drm_suu - 1 '当選数の合計
            Joukeisu = Joukeisu + A_main.ATASUU(i)

        Next i

        A_main.残本数 = A_main.ZENSUU - (Joukeisu + A_main.KAK_OUT2)


        For i = 0 To A_main.Drm_suu - 1 '確率を現在比率から再設定
            ' With no draws left, the old probabilities are kept and no division by zero happens.
            If A_main.残本数 >= 1 Then
                A_main.KAK_P1(i) = (A_main.HONSUU(i) - A_main.ATASUU(i)) / A_main.残本数
                ' KAK_P2 follows KAK_P1 only while conversion is on. Otherwise it keeps its
                ' earlier values.
                If A_main.KaKuse1 = True Then
                    A_main.KAK_P2(i) = A_main.KAK_P1(i)
                End If
            End If

            If A_main.KAK_P1(i) = 0 Then '確率が0ならば、
                kakdlt = A_main.KAK_P1(i) '当選変化分。累計用バッファ
                If (SDnum - 1) = i Then '当選があった台ならば、他の確率を補正し、
                    For j = 0 To (A_main.Drm_suu - 1)
                        If j <> (A_main.Drm_suu - 1) Then
                            A_main.KAK_P2(j) = A_main.KAK_P2(j) + A_main.KAK_P2(j) * kakdlt
                        End If
                    Next j
                End If
                ' This keeps a symbol with probability 0 out of the KAK_P2 total as well.
                A_main.KAK_P2(i) = 0
            End If
        Next i


        TotStKak = 0
        TotStKak0 = 0
        totKak = 0
        totKak0 = 0
        kakAri = 0
        kakdlt = 0

        For n = 0 To A_main.Drm_suu - 1
            TotStKak = TotStKak + A_main.KAK_P1(n)
            totKak = totKak + A_main.KAK_P2(n)
        Next n

        ' The miss share is what the symbol probabilities leave over. Probabilities summing to 0.8
        ' give KAK_OUT3 = 0.2.
        A_main.KAK_OUT3 = 1 - TotStKak

        ' The same gap, taken over the converted probabilities.
        A_main.KakDft1 = 1 - totKak

        ' When no misses remain, conversion is switched off and KAK_P2 is copied from KAK_P1, so
        ' both picks agree.
        If A_main.KAK_OUT3 = 0 Then
            A_main.KakDft1 = 0
            A_main.KaKuse1 = False
            For n = 0 To A_main.Drm_suu - 1
                A_main.KAK_P2(n) = A_main.KAK_P1(n)
            Next n
        End If

    End Sub

    ''' <summary>
    ''' Loads settings and the stored probability state, keeps copies of KAK_P2, KakDft1 and KaKuse1
    ''' in the B fields, and asks before a draw already in progress is discarded.
    ''' </summary>
    Private Sub Str2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Clture_hyo()
        Try
            A_main.KanriRead()
            A_kankyou.KanRead1()     '環境データ用
            A_main.RndSetRead()

            '確率設定の読み込み
            A_main.UsrRndRead()


            NM7 = 0

            DataHozi = False
            Dim nn As Long
            Dim i As Integer

            For i = 0 To 7
                BKAK_P2(i) = A_main.KAK_P2(i)
            Next i
            BKakDft1 = A_main.KakDft1
            BKakUse1 = A_main.KaKuse1

            ' Remaining below the total means earlier draws are recorded in the stored state.
            If A_main.ZENSUU > A_main.残本数 Then
                If A_start.CltureFlg = True Then
                    nn = MsgBox("The lottery is in progress." & vbCrLf & "When the lottery test is performed, data up to the halfway point is lost." & vbCrLf & "May I?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirm")
                Else
                    nn = MsgBox("抽選が途中までおこなわれています。" & vbCrLf & "抽選テストをすると途中までのデータが消えます。" & vbCrLf & "よろしいですか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
                End If
                If nn <> MsgBoxResult.Yes Then
                    DataHozi = True
                    ' Mono raises Load and Shown before the dialog loop starts: the close waits for that loop.
                    BeginInvoke(New MethodInvoker(AddressOf Close))
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    ''' <summary>
    ''' Sets English captions when CltureFlg is True. Otherwise the captions from the designer stay.
    ''' </summary>
    Private Sub Clture_hyo()
        If A_start.CltureFlg = True Then
            Me.Text = "Simulation"
            Me.CmdGO.Text = "Go"
            Me.CmdStp.Text = "Stop"
            Me.CmdCsv.Text = "Text"
            Me.CmdClr.Text = "Clear"
            Me.LB2.Text = "-:Reach / --:Special Reach / *:Hit (higher number means higher rank)"
            If A_start.CltureFlg = True Then
                Me.LB1.Text = "Count " & Format(K, "#######")
            Else
                Me.LB1.Text = "件数  " & Format(K, "#######")
            End If
        End If
    End Sub

    Private Sub Str2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()        'オブジェクトメモリ解放
    End Sub

    ''' <summary>
    ''' Unless DataHozi is set, closing resets the shared state and stores it, so the next opening
    ''' starts from a full stock.
    ''' </summary>
    Private Sub Str2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DataHozi = False Then
            CL_KEISAN()
            RndRelWrite_EVC01()
            A_main.UsrRndWrite()
        End If
    End Sub
End Class
