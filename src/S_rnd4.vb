''' <summary>
''' Edits the operation settings of the drum draw, which are held in shared variables. On load it
''' reads the settings through A_kankyou and copies them into the controls with DL_DATA. It also
''' remembers the background mode in PreBkSpGamUse. Save asks for confirmation, turns on mouse use
''' when the stop button is on, and copies the controls back with up_data. If the Normal/Expand
''' choice differs from the loaded one, it resets reel and form placement and opens S_rnd3, then
''' calls the A_kankyou save routines. English captions replace the designer's when
''' A_start.CltureFlg is set.
''' </summary>
Public Class S_rnd4

    Private PreDat As String
    Private PreBkSpGamUse As Boolean

    Private Sub S_rnd4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources on every close, whether it follows a save, a save error or
        ' the user closing the window.
        Me.Dispose()
    End Sub

    Private Sub S_rnd4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs outside the Try, so the captions are set even when reading the settings fails.
        Call Clture_hyo()

        Try
            Call A_kankyou.KanRead1()
            Call A_kankyou.KanRead7()
            Call A_kankyou.KanReadK()

            Call A_kankyou.KanReadG()
            ' Taken after KanReadG and before any edit, so that CmdUpd_Click can tell whether the
            ' user switched between Normal and Expand.
            PreBkSpGamUse = A_main.BkSpGamUse

            ' Sits inside the Try, so if a read above throws, the controls keep their designer
            ' values and the form still opens after the message.
            Call DL_DATA()

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try
    End Sub

    ''' <summary>
    ''' Only replaces captions when CltureFlg is True; otherwise the designer's captions stay as
    ''' they are.
    ''' </summary>
    Private Sub Clture_hyo()
        If A_start.CltureFlg = True Then
            Me.Text = "Operation"

            LB01.Text = "Operating time(sec)"
            LB02.Text = "Reach time(sec)"
            LB03.Text = "Win stop time(sec)"
            LB04.Text = "Lose stop time(sec)"
            LB05.Text = "Rotation direction"
            LB06.Text = "Special reach(%)"
            LB07.Text = "Reach probability(%)"
            LB08.Text = "Use of stop"
            LB09.Text = "Use of mouse"
            LB10.Text = "Miss display"
            LB11.Text = "Number of lots display"
            LB12.Text = "Use of sound"
            LB13.Text = "Win display "
            LB14.Text = "End display"
            LB15.Text = "Return to display"

            LB16.Text = "Top of the list"   '前面表示

            LB17.Text = "Background"
            LB18.Text = "Title"

            LB21.Text = "The time from start to the beginning of the stop operation."
            LB22.Text = "Reach operation time. The maximum time for the drum to make one rotation is added at the time of winning."
            LB23.Text = "The time that the result of a successful draw is displayed."
            LB24.Text = "The time that the result of the missed draw is displayed."
            LB25.Text = "Percentage of special reaches for all reaches (0-80)."
            LB26.Text = "Percentage of reach (0-50%). The rate of reach (0-50), but less than (100/number of drums) will be invalid."

            OPGG4.Text = "Random"
            CmdB.Text = "Details"
            CmdUpd.Text = "Save"
            OPX11.Text = "Use"
            OPX12.Text = "Unuse"
            OPX21.Text = "Use"
            OPX22.Text = "Unuse"
            OPX31.Text = "Use"
            OPX32.Text = "Unuse"
            OPX41.Text = "Visible"
            OPX42.Text = "Unvisible"
            OPX51.Text = "Visible"
            OPX52.Text = "Unvisible"
            OPX61.Text = "Visible"
            OPX62.Text = "Unvisible"
            OPX71.Text = "Visible"
            OPX72.Text = "Unvisible"

            OPX81.Text = "Do"
            OPX82.Text = "Not do"

            OPX91.Text = "Normal"
            OPX92.Text = "Expand"

            OPCK1.Text = "Left Click"
            OPCK2.Text = "Right Click"
            OPCK3.Text = "Keyboard only"
        End If
    End Sub

    ''' <summary>
    ''' Copies the controls into the shared settings. Errors are shown here and rethrown, so the
    ''' caller stops before saving whatever was copied before the failure.
    ''' </summary>
    Private Sub up_data()
        Dim ua As Long

        ' The first assignment that fails jumps to the Catch, and the settings assigned before it
        ' keep their new values.
        Try

            停止時間 = NUN1.Text
            リーチ時間 = NUN2.Text
            アタリ静止時間 = NUN3.Text
            ハズレ静止時間 = NUN4.Text

            特殊リーチ = NUN8.Text
            リーチ確率 = NUN9.Text

            ' Only the first button of each pair is tested, so a pair with neither button checked
            ' saves False.
            If OPX11.Checked = True Then
                ストップ使用 = True
            Else
                ストップ使用 = False
            End If
            If OPX21.Checked = True Then
                音使用 = True
            Else
                音使用 = False
            End If
            If OPX31.Checked = True Then
                マウス使用 = True
            Else
                マウス使用 = False
            End If
            If OPX41.Checked = True Then
                アタリ表示 = True
            Else
                アタリ表示 = False
            End If
            If OPX51.Checked = True Then
                ハズレ表示 = True
            Else
                ハズレ表示 = False
            End If
            If OPX61.Checked = True Then
                終了表示 = True
            Else
                終了表示 = False
            End If
            If OPX71.Checked = True Then
                本数表示 = True
            Else
                本数表示 = False
            End If


            ' "Do" on OPX81 maps to TopHyo = True, which DL_DATA shows again through OPX81 or
            ' OPX82.
            If OPX81.Checked = True Then
                TopHyo = True
            Else
                TopHyo = False
            End If


            ' StopHow is reset to 0 on every save; no control on this form sets it.
            StopHow = 0
            ' StBack takes 0, 1 or 2 for left click, right click or keyboard only; if no option is
            ' checked, it keeps its previous value.
            If OPCK1.Checked = True Then
                StBack = 0
            End If
            If OPCK2.Checked = True Then
                StBack = 1
            End If
            If OPCK3.Checked = True Then
                StBack = 2
            End If
            ' RollSyu takes 0 to 3, where 3 is the "Random" option; with none checked, the old
            ' value stays.
            If OPGG1.Checked = True Then
                RollSyu = 0
            End If
            If OPGG2.Checked = True Then
                RollSyu = 1
            End If
            If OPGG3.Checked = True Then
                RollSyu = 2
            End If
            If OPGG4.Checked = True Then
                RollSyu = 3
            End If

            ' Normal gives False and anything else gives True, so a group with neither checked
            ' saves True. CmdUpd_Click compares this value with PreBkSpGamUse.
            If OPX91.Checked = True Then
                BkSpGamUse = False                  '標準での使用
            Else
                BkSpGamUse = True                   '拡張での使用
            End If
            ' DL_DATA fills TXT1 from A_main.SlotFormName, so the title makes the round trip
            ' through the same setting.
            SlotFormName = TXT1.Text

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Does the reverse of up_data. For each setting it checks exactly one button of a pair, and
    ''' the radio grouping unchecks the other.
    ''' </summary>
    Private Sub DL_DATA()

        NUN1.Text = 停止時間
        NUN2.Text = リーチ時間
        NUN3.Text = アタリ静止時間
        NUN4.Text = ハズレ静止時間
        NUN8.Text = 特殊リーチ
        NUN9.Text = リーチ確率
        If ストップ使用 = True Then
            OPX11.Checked = True
        Else
            OPX12.Checked = True
        End If
        If 音使用 = True Then
            OPX21.Checked = True
        Else
            OPX22.Checked = True
        End If
        If マウス使用 = True Then
            OPX31.Checked = True
        Else
            OPX32.Checked = True
        End If
        If アタリ表示 = True Then
            OPX41.Checked = True
        Else
            OPX42.Checked = True
        End If
        If ハズレ表示 = True Then
            OPX51.Checked = True
        Else
            OPX52.Checked = True
        End If
        If 終了表示 = True Then
            OPX61.Checked = True
        Else
            OPX62.Checked = True
        End If
        If 本数表示 = True Then
            OPX71.Checked = True
        Else
            OPX72.Checked = True
        End If

        If TopHyo = True Then
            OPX81.Checked = True
        Else
            OPX82.Checked = True
        End If


        If BkSpGamUse = True Then
            OPX92.Checked = True
        Else
            OPX91.Checked = True
        End If

        ' A StBack outside 0 to 2 checks nothing here, leaving those options as the designer set
        ' them.
        Select Case StBack
            Case 0
                OPCK1.Checked = True
            Case 1
                OPCK2.Checked = True
            Case 2
                OPCK3.Checked = True
        End Select

        ' Likewise, a RollSyu outside 0 to 3 leaves OPGG1 to OPGG4 untouched.
        Select Case RollSyu
            Case 0
                OPGG1.Checked = True
            Case 1
                OPGG2.Checked = True
            Case 2
                OPGG3.Checked = True
            Case 3
                OPGG4.Checked = True
        End Select

        TXT1.Text = A_main.SlotFormName         '表題名称


    End Sub

    ''' <summary>
    ''' Saves in this order: confirm, adjust mouse use, copy the controls, handle a background-mode
    ''' change, save the remaining groups, report and close. An error at any step jumps to L0.
    ''' </summary>
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo L0
        Dim ua As Long

        If A_start.CltureFlg = True Then
            ua = MsgBox("Do you want to save your settings?", vbYesNo + vbQuestion, "Confirm")
        Else
            ua = MsgBox("設定を登録しますか？", vbExclamation + vbYesNo, "確認")
        End If
        ' No, or dismissing the box, leaves the handler before any shared setting is written.
        If ua <> vbYes Then Exit Sub

        ' For example, Stop = Use and Mouse = Unuse: after the notice, OPX31 is checked, so
        ' up_data saves マウス使用 = True.
        If OPX11.Checked = True And OPX32.Checked = True Then
            If A_start.CltureFlg = True Then
                ua = MsgBox("If the stop button is used, the setting is for mouse use." & vbCrLf & _
                            "Change to mouse use.", vbInformation, "Confirm")
            Else
                ua = MsgBox("ストップボタン使用の場合は、マウス使用の設定になります。" & vbCrLf & _
                            "マウス使用に変更します。", vbInformation, "確認")
            End If
            OPX31.Checked = True
        End If

        If GamTrsLv >= 1 Then
        End If

        ''About refresh of operation data----
        Call up_data()

        ' The two branches exclude each other. For example, loaded False with Expand chosen gives
        ' True <> False and True, so only this branch runs; an unchanged mode runs neither.
        If BkSpGamUse <> PreBkSpGamUse And BkSpGamUse = True Then
            ''(standard -> expansion)
            拡張位置初期化 = True
            If A_start.CltureFlg = True Then
                ua = MsgBox("The expanded background has been updated." & vbCrLf & _
                            "Initialize the reel." & vbCrLf & _
                            "You will need to re-enter the size and location.", vbInformation, "Note")
            Else
                ua = MsgBox("拡張背景に変更になりました。" & vbCrLf & _
                            "リールを初期化します。" & vbCrLf & _
                            "サイズ・位置の再登録が必要になります。", vbInformation, "注意")
            End If

            ' Puts the drum back to its _ORG size and place, and the form back to GAM_W by GAM_H
            ' at 0,0 with GamTrsLv 0, before KanSetG is called.
            DrmSizeA = True
            DrmSizeCHG = True
            DrmPlaceX = DrmPX_ORG
            DrmPlaceY = DrmPY_ORG
            DrmSizeValue = DrmSZ_ORG
            FormSizeA = True
            FormSizeX = GAM_W
            FormSizeY = GAM_H
            FormPlaceX = 0
            FormPlaceY = 0
            GamTrsLv = 0

            Call A_kankyou.KanSetG()
            ' Shown modally, so the remaining saves below wait until S_rnd3 closes.
            S_rnd3.ShowDialog()
        End If
        ' Mirrors the branch above; only the flag set first and the message text differ.
        If BkSpGamUse <> PreBkSpGamUse And BkSpGamUse = False Then
            ''(expansion -> standard)
            標準位置初期化 = True
            If A_start.CltureFlg = True Then
                ua = MsgBox("The background has been changed to the default." & vbCrLf & _
                            "Initialize the reel." & vbCrLf & _
                            "You will need to re-enter the size and location.", vbInformation, "Note")
            Else
                ua = MsgBox("標準背景に変更になりました。" & vbCrLf & _
                            "リールを初期化します。" & vbCrLf & _
                            "サイズ・位置の再登録が必要になります。", vbInformation, "注意")
            End If

            DrmSizeA = True
            DrmSizeCHG = True
            DrmPlaceX = DrmPX_ORG
            DrmPlaceY = DrmPY_ORG
            DrmSizeValue = DrmSZ_ORG
            FormSizeA = True
            FormSizeX = GAM_W
            FormSizeY = GAM_H
            FormPlaceX = 0
            FormPlaceY = 0
            GamTrsLv = 0

            Call A_kankyou.KanSetG()
            S_rnd3.ShowDialog()
        End If

        ' Mirrors the KanRead1, KanRead7 and KanReadK calls made at load. KanSetG runs only in a
        ' branch above, when the background mode changed.
        Call A_kankyou.KanSet1()
        Call A_kankyou.KanSet7()
        Call A_kankyou.KanSetK()

        If A_start.CltureFlg = True Then
            ua = MsgBox("Saved.", vbInformation, "Result")
        Else
            ua = MsgBox("登録しました。", vbInformation, "結果")
        End If

        ' Closing raises FormClosed, which disposes the form.
        Me.Close()

        Exit Sub

' Reached by any runtime error, including one rethrown by up_data. Settings already written stay
' written, and the form closes without the "Saved" message.
L0:
        If A_start.CltureFlg = True Then
            ua = MsgBox("Data is incorrect.", vbExclamation, "Error")
        Else
            ua = MsgBox("データが不正です。", vbExclamation, "登録エラー")
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens S_sp7 modally; nothing here reads from it or refreshes the controls afterwards.
    ''' </summary>
    Private Sub CmdB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdB.Click
        S_sp7.ShowDialog()
    End Sub
End Class
