''' <summary>
''' A form for choosing six WAV file paths, one for each slot 0–5 of SND_DATA, with buttons to play
''' one path as a test, open a volume program and save. On load it looks up the controls named
''' TXT0–TXT5 and CmdS0–CmdS5, stores them in arrays, attaches one shared handler for each event,
''' and fills the boxes from SND_DATA. S_IK holds the highlighted row, and Test plays that row.
''' Every row handler first resets all backgrounds and then highlights its own row. Save copies the
''' boxes back into SND_DATA, calls KanSet3 and closes the form.
''' </summary>
Public Class S_rnd6
    ''' <summary>
    ''' Row index 0–5 of the highlighted box, and the file that Test plays.
    ''' </summary>
    Dim S_IK As Short
    ''' <summary>
    ''' True after a test play has started. It decides whether the Test button plays or stops, and
    ''' it stays True after a sound ends on its own, until the button is clicked again.
    ''' </summary>
    Dim TstR1 As Boolean
    ''' <summary>
    ''' Declared with bounds 0–6, but only indexes 0–5 are filled and used.
    ''' </summary>
    Dim TxtS(6) As String
    Dim CmdS(6) As String
    Dim Txtx(6) As TextBox
    Dim Cmdx(6) As Button
    Dim PreTxt
    Private Sub S_rnd6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    Private Sub S_rnd6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error in Load jumps to er. Only error 432 shows messages there, and any other error
        ' skips the rest of Load without a message.
        On Error GoTo er

        Call Clture_hyo()

        Dim a As Long
        Dim ms1, ms2, ms3 As String
        Dim i As Integer
        ' The built names must match the form's control names exactly, because Controls(name)
        ' finds each control by that name.
        For i = 0 To 5
            TxtS(i) = "TXT" & i
            CmdS(i) = "CmdS" & i
        Next i

        For i = 0 To 5
            Txtx(i) = Controls(TxtS(i))
            Cmdx(i) = Controls(CmdS(i))
        Next i

        ' The shared handlers find their row with CtrlArr.GetIndex against these arrays, so the
        ' array position is the row index.
        For i = 0 To 5
            AddHandler Txtx(i).Enter, AddressOf Txtx_Enter
            AddHandler Txtx(i).Validating, AddressOf Txtx_Validating
            AddHandler Txtx(i).KeyDown, AddressOf Txtx_KeyDown
            AddHandler Cmdx(i).Click, AddressOf Cmdx_Click
        Next i

        ' Row 0 starts highlighted, so Test plays TXT0 until another row is chosen.
        S_IK = 0
        For i = 0 To 5
            Txtx(i).BackColor = System.Drawing.SystemColors.Window
        Next i
        Txtx(0).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)

        ' The boxes are filled only after these two read calls have run.
        Call KanRead1()
        Call KanRead3()

        Call DL_DATA()

        ' With sound off, both Test and Volume are disabled and TstR1 keeps its default False.
        If 音使用 = False Then
            CmdTst.Enabled = False
            Cmdvol.Enabled = False
            Exit Sub
        End If
        CmdTst.Enabled = True
        Cmdvol.Enabled = True
        TstR1 = False
        Exit Sub
er:
        ' Error 432 warns about the sound setup and offers to turn sound off. Yes clears the flag
        ' and calls KanSet1. In either case only Test is disabled, and Volume keeps its current
        ' state.
        If Err.Number = 432 Then
            If CltureFlg = True Then
                ms1 = "Loading Err!"
                ms2 = "Check the sound environment."
                ms3 = "(Speaker is disconnected, etc.)"
                a = MsgBox(ms1 & vbCrLf & ms2 & vbCrLf & ms3, vbCritical, "Error")   '（トラブルシューティング

                ms1 = "Set sound not to be used in Surotto."
                ms2 = "May I?"
                a = MsgBox(ms1 & vbCrLf & ms2, vbYesNo + vbInformation, "Change Settings")
                If a = vbYes Then
                    音使用 = False
                    Call KanSet1()
                    a = MsgBox("Sound is set to not use!", vbInformation, "Confirmation of settings")
                End If
            Else
                ms1 = "Loading Err!"
                ms2 = "サウンドの環境を確認してください。"
                ms3 = "(スピーカーがはずれている等)"
                a = MsgBox(ms1 & vbCrLf & ms2 & vbCrLf & ms3, vbCritical, "エラー")   '（トラブルシューティング

                ms1 = "すろろっとでサウンドを使用しないに設定します。"
                ms2 = "よろしいですか？"
                a = MsgBox(ms1 & vbCrLf & ms2, vbYesNo + vbInformation, "設定の変更")
                If a = vbYes Then
                    音使用 = False
                    Call KanSet1()
                    a = MsgBox("サウンドを使用しないに設定しました！", vbInformation, "設定の確認")
                End If
            End If

            CmdTst.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sets English captions when CltureFlg is True. Otherwise the captions from the form designer
    ''' stay.
    ''' </summary>
    Private Sub Clture_hyo()
        If CltureFlg = True Then
            Me.Text = "Sound"
            LB1.Text = "Action"
            LB2.Text = "Stop"
            LB3.Text = "Reach"
            LB4.Text = "Lose"
            LB5.Text = "Small hit"
            LB6.Text = "Big hit"
            LB7.Text = "Sound Is specified as a WAV file."
            CmdS0.Text = "File"
            CmdS1.Text = "File"
            CmdS2.Text = "File"
            CmdS3.Text = "File"
            CmdS4.Text = "File"
            CmdS5.Text = "File"
            CmdTst.Text = "Test"
            Cmdvol.Text = "Vloume"
            CmdUpd.Text = "Save"
        End If
    End Sub

    Private Sub Cmdx_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Highlights the clicked row and opens a WAV file dialog for it.
        Dim Index As Integer = CtrlArr.GetIndex(sender, Cmdx)
        For i As Integer = 0 To 5
            Txtx(i).BackColor = System.Drawing.SystemColors.Window
        Next i
        Txtx(Index).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)
        S_IK = Index
        Dim ofd As New OpenFileDialog()
        With ofd
            'ファイルダイアログを表示する時の最初のディレクトリ
            If System.IO.File.Exists(Txtx(Index).Text) Then
                .InitialDirectory = System.IO.Path.GetDirectoryName(Txtx(Index).Text)
            Else
                .InitialDirectory = Txtx(Index).Text
            End If
            'メニューの「ファイルの種類」プルダウンを指定する
            .Filter = _
                   "wav files (*.wav)|*.wav"
            'ダイアログが開いた時に表示される「ファイルの種類」
            .FilterIndex = 1
            'ダイアログボックスを閉じる前に、現在のディレクトリを復元する
            .RestoreDirectory = True
            ' Cancel leaves the text unchanged. A chosen path goes into the box but reaches
            ' SND_DATA only through Validating or Save.
            If ofd.ShowDialog() = DialogResult.OK Then
                'ファイルが選択された時
                Txtx(Index).Text = ofd.FileName
            End If
        End With
    End Sub

    Private Sub Txtx_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selects the whole path so typing replaces it, then moves the highlight and S_IK to this
        ' row.
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)
        Txtx(Index).SelectionStart = 0
        Txtx(Index).SelectAll()
        PreTxt = Txtx(Index).Text
        For i As Short = 0 To 5
            Txtx(i).BackColor = System.Drawing.SystemColors.Window
        Next i
        Txtx(Index).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)
        S_IK = Index
    End Sub
    Private Sub Txtx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)
        ' Enter or Down moves focus to the next box and Up to the previous one. At row 5 or row 0
        ' focus stays put, but the key is still marked handled.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.Handled = True
            If Index >= 5 Then
            Else
                Txtx(Index + 1).Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            If Index <= 0 Then
            Else
                Txtx(Index - 1).Focus()
            End If
        Else
        End If
    End Sub
    Private Sub Txtx_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Stores the text in SND_DATA as soon as the box loses focus and never cancels. A changed
        ' path is therefore already in SND_DATA even if the form closes without Save.
        Dim Index As Integer = CtrlArr.GetIndex(sender, Txtx)
        SND_DATA(Index) = Txtx(Index).Text
        For i As Short = 0 To 5
            Txtx(i).BackColor = System.Drawing.SystemColors.Window
        Next i
        Txtx(Index).BackColor = System.Drawing.ColorTranslator.FromWin32(&HC0FFC0)
        S_IK = Index
    End Sub

    ''' <summary>
    ''' Copies SND_DATA slots 0–5 into the boxes.
    ''' </summary>
    Private Sub DL_DATA()
        Dim i As Integer
        For i = 0 To 5
            Txtx(i).Text = SND_DATA(i)
        Next
    End Sub
    ''' <summary>
    ''' Copies the boxes into SND_DATA slots 0–5; Save calls it before KanSet3.
    ''' </summary>
    Private Sub up_data()
        Dim i As Integer
        For i = 0 To 5
            SND_DATA(i) = Txtx(i).Text
        Next
    End Sub

    Private Sub Cmdvol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmdvol.Click

        On Error GoTo er
        Dim ret As Object
        ' Starts the program named by VolSndNam with a normal, focused window. If the start fails,
        ' the error branch shows how to set the volume by hand.
        ret = Shell(VolSndNam, 1)
        Exit Sub
er:
        Dim s1, s2, s3, s4 As String
        Dim a As Long
        If CltureFlg = True Then
            s1 = "Volume cannot be set!"
            s2 = "Open Audio Devices under Sound in the Control Panel."
            s3 = "Adjust the system volume in the Advanced Settings of Adjustment."
            a = MsgBox(s1 & vbCrLf & s2 & vbCrLf & s3, vbExclamation, "Volume setting")
        Else
            s1 = "ﾎﾞﾘｭｰﾑの設定ができません！"
            s2 = "ｺﾝﾄﾛｰﾙﾊﾟﾈﾙのｻｳﾝﾄﾞのｵｰﾃﾞｨｵﾃﾞﾊﾞｲｽで"
            s3 = "ｼｽﾃﾑの音量を調節するで"
            s4 = "詳細設定で調節してください。"
            a = MsgBox(s1 & vbCrLf & s2 & vbCrLf & s3 & vbCrLf & s4, vbExclamation, "ボリューム設定")
        End If
    End Sub

    Private Sub CmdTst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdTst.Click
        If TstR1 = False Then
            ' Plays the highlighted row's file without waiting for it to finish. A file that cannot
            ' be played leaves the button as it was.
            Try
                My.Computer.Audio.Play(Txtx(S_IK).Text, AudioPlayMode.Background)
                TstR1 = True
                CmdTst.Text = "STOP"
            Catch ex As Exception
            End Try
        Else
            ' Stopping restores the caption in the current language and stops background playback.
            TstR1 = False
            If CltureFlg = True Then
                CmdTst.Text = "Test"
            Else
                CmdTst.Text = "テスト"
            End If
            My.Computer.Audio.Stop()
        End If
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo er
        Dim ms As String
        Dim a As Long
        ' Asks for confirmation first. Any answer except Yes leaves the form open with nothing
        ' saved.
        If CltureFlg = True Then
            ms = "Do you want to save your settings?"
            a = MsgBox(ms, vbYesNo + vbExclamation, "Confirmation")
        Else
            ms = "設定を登録しますか？"
            a = MsgBox(ms, vbYesNo + vbInformation, "確認")
        End If
        If a <> vbYes Then
            Exit Sub
        End If

        ' SND_DATA must be refreshed from the boxes before KanSet3 runs.
        Call up_data()
        Call KanSet3()

        If CltureFlg = True Then
            a = MsgBox("Saved.", vbInformation, "Result")
        Else
            a = MsgBox("登録しました。", vbInformation, "結果")
        End If

        Me.Close()
        Exit Sub
' Any error during saving shows a data error message and still closes the form.
er:
        Dim s1 As String
        Dim a1 As Long

        If CltureFlg = True Then
            s1 = "Data is incorrect."
            a1 = MsgBox(s1, vbExclamation, "Error")
        Else
            s1 = "データが不正です。"
            a1 = MsgBox(s1, vbExclamation, "登録エラー")
        End If

        Me.Close()
    End Sub
    Private Sub TXT5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT5.TextChanged

    End Sub

    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click

    End Sub

    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click

    End Sub

    Private Sub CmdS5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS5.Click

    End Sub
End Class
