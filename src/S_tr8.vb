''' <summary>
''' Edits the remote display settings held in A_main through a form whose controls are filled from
''' those fields on load and written back to them on registration. On load the captions switch to
''' English when A_start.CltureFlg is True, the A_kankyou calls run, and then DL_Data copies A_main
''' into the controls. The register button asks for confirmation, lets Updata copy the controls back
''' under its remote-mode limits, then calls A_kankyou.KanSetJ and closes the form. The font button
''' writes the chosen font straight into A_main and the preview label, apart from the register
''' button.
''' </summary>
Public Class S_tr8
    '#########################################################
    '　　登録処理
    '########################################################
    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        ' Any runtime error in this handler, including one raised inside Updata or KanSetJ, jumps
        ' to ERR_SYORI, which reports bad data and closes the form without the success message.
        On Error GoTo ERR_SYORI
        Dim iRct As Long
        If A_start.CltureFlg = True Then
            iRct = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmation")
        Else
            iRct = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If
        ' Answering No leaves A_main untouched and the form open.
        If iRct <> vbYes Then
            Exit Sub
        End If
        ' Updata yields False only on the GamTrsLv cancel; KanSetJ is then skipped and the form
        ' stays open so the user can change the choice.
        If Not Updata() Then Exit Sub
        Call A_kankyou.KanSetJ()
        If A_start.CltureFlg = True Then
            iRct = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
        Else
            iRct = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        End If
        Me.Close()
    Exit Sub
ERR_SYORI:
        If A_start.CltureFlg = True Then
            iRct = MsgBox("Data is incorrect.(Update)", MsgBoxStyle.Exclamation, "Caution")
        Else
            iRct = MsgBox("データが不正です。(Update)", MsgBoxStyle.Exclamation, "注意")
        End If
        Me.Close()
    End Sub
    '#########################################################
    '　　データ更新
    '########################################################
    Private Function Updata() As Boolean
        ' RmtFlg is written first so both checks below can test it; the cancel path ends without
        ' Return True, so the function yields False.
        If OPA1.Checked = True Then
            A_main.RmtFlg = True
        Else
            A_main.RmtFlg = False
        End If
        '全透過以外の競馬場でリモートは非透過となる
        If A_main.RmtFlg = True Then
            ' Remote mode is accepted only when GamTrsLv is 2. Otherwise the registration is
            ' cancelled: RmtFlg is read back as saved and nothing is written.
            If A_main.GamTrsLv <> 2 Then
                If A_start.CltureFlg = True Then
                    Dim iRct As Long = MsgBox("Only total transparency can be set remotely." & vbCrLf & "Cancel registration.", MsgBoxStyle.Information, "limitation")
                Else
                    Dim iRct As Long = MsgBox("リモートでは全透過のみ設定できます。" & vbCrLf & "登録をキャンセルします。", MsgBoxStyle.Information, "制限")
                End If
                Call A_kankyou.KanReadJ()
                Exit Function
            End If
        End If
        'デモ版はリモート設定できない
        If A_main.UserID = "SampleID" And A_main.RmtFlg = True Then
            Dim iRct As Boolean
            If A_start.CltureFlg = True Then
                iRct = MsgBox("Demo version cannot be remotely configured.", MsgBoxStyle.Information, "Restriction")
            Else
                iRct = MsgBox("デモ版はリモート設定ができません。", MsgBoxStyle.Information, "制限")
            End If
            A_main.RmtFlg = False  '強制2005/10/6
        End If
        ' If neither option of a group is checked, the matching A_main value keeps what it held;
        ' DL_Data leaves both unchecked for an out-of-range value, e.g. RmtGuestS = 5.
        If OPB1.Checked = True Then
            A_main.RmtGuestS = 0
        End If
        If OPB2.Checked = True Then
            A_main.RmtGuestS = 1
        End If
        If OPC1.Checked = True Then
            A_main.RmtSize = 0
        End If
        If OPC2.Checked = True Then
            A_main.RmtSize = 1
        End If
        If OPC3.Checked = True Then
            A_main.RmtSize = 2
        End If
        ' The numeric box value is assigned as is, so its range is whatever the control itself
        ' allows.
        A_main.RmtHyoTime = NUN1.Value
        A_main.Rmtlotaddress = TXT1.Text
        A_main.RmtEventName = TXT2.Text
        Return True
    End Function
    '#########################################################
    '　　フォント設定
    '########################################################
    Private Sub CmdTf_Click(sender As Object, e As EventArgs) Handles CmdTf.Click
        Try
            ' The dialog opens on the preview label's current font and color, so cancelling
            ' changes neither the label nor A_main.
            Using fd As New FontDialog
                With fd
                    .ShowColor = True
                    .Font = Me.LB1.Font
                    .Color = Me.LB1.ForeColor
                    .FontMustExist = True
                End With

                Dim res As DialogResult = fd.ShowDialog()
                '[OK]をクリックした時
                If res = System.Windows.Forms.DialogResult.OK Then
                    Me.LB1.Font = fd.Font
                    Me.LB1.ForeColor = fd.Color
                    ' A_main is updated here at once rather than in Updata, so the font choice
                    ' does not wait for the Save button.
                    A_main.RmtFontName = fd.Font.Name
                    A_main.RmtFontSize = fd.Font.Size
                    ' The colour is stored as an integer; DL_Data turns it back into a Color with
                    ' FromWin32.
                    A_main.RmtFontCol = System.Drawing.ColorTranslator.ToOle(fd.Color)
                    ' フォントスタイルを1/0に変換
                    If fd.Font.Italic Then
                        A_main.RmtFontItalic = 1
                    Else
                        A_main.RmtFontItalic = 0
                    End If
                    If fd.Font.Bold Then
                        A_main.RmtFontBold = 1
                    Else
                        A_main.RmtFontBold = 0
                    End If
                End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '#########################################################
    '　　オープン処理
    '########################################################
    Private Sub S_tr8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions are set before the Try so they are in place even if loading the data fails.
        Call Clture_hyo()
        Try
            Call A_kankyou.KanSet7() 'データＳＥＴ
            Call A_kankyou.KanReadJ()
            ' DL_Data runs after both A_kankyou calls so the controls show the A_main values they
            ' leave; an exception in either call skips it and leaves the designer defaults.
            Call DL_Data() '基本データセット
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    '#####################################################################
    '表示内容の言語対応
    '#####################################################################
    Private Sub Clture_hyo()
        ' Only English captions are set here; in Japanese mode the designer text stays. OPB1 is
        ' the "undo" choice and OPB2 the "do" choice, the reverse order of OPA1 and OPA2.
        If A_start.CltureFlg = True Then
            Me.Text = "Remote Setting"
            LB01.Text = "Remote"
            LB03.Text = "Size"
            LB05.Text = "Font"
            LB07.Text = "Address"
            LB09.Text = "Event Name"
            LB10.Text = "User Start"
            OPA1.Text = "do"
            OPA2.Text = "undo"
            OPC1.Text = "large"
            OPC2.Text = "middle"
            OPC3.Text = "small"
            OPB1.Text = "undo"
            OPB2.Text = "do"
            LB06.Text = "Display time (sec)"
            LB061.Text = "Text display time."
            CmdUpd.Text = "Save"
            CmdTf.Text = "Setting"
        End If
    End Sub

    '########################################################
    '　　データ取り込み
    '########################################################
    Private Sub DL_Data()
        ' Exactly one of OPA1 and OPA2 is set from RmtFlg, which Updata reads back through OPA1.
        If A_main.RmtFlg = True Then
            OPA1.Checked = True
        Else
            OPA2.Checked = True
        End If
        Select Case A_main.RmtGuestS
            Case 0
                OPB1.Checked = True
            Case 1
                OPB2.Checked = True
        End Select
        Select Case A_main.RmtSize
            Case 0
                OPC1.Checked = True
            Case 1
                OPC2.Checked = True
            Case 2
                OPC3.Checked = True
        End Select
        ' The preview is always drawn at 36 points whatever RmtFontSize holds; only the name,
        ' colour and style come from A_main.
        LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.RmtFontCol)
        ' The four tests cover each 0/1 combination; a flag with any other value, e.g.
        ' RmtFontItalic = 2, matches none and the label keeps its previous font.
        If A_main.RmtFontItalic = 1 And A_main.RmtFontBold = 1 Then
            LB1.Font = New Font(A_main.RmtFontName, 36!, System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Bold)
        End If
        If A_main.RmtFontItalic = 1 And A_main.RmtFontBold = 0 Then
            LB1.Font = New Font(A_main.RmtFontName, 36!, System.Drawing.FontStyle.Italic)
        End If
        If A_main.RmtFontItalic = 0 And A_main.RmtFontBold = 1 Then
            LB1.Font = New Font(A_main.RmtFontName, 36!, System.Drawing.FontStyle.Bold)
        End If
        If A_main.RmtFontItalic = 0 And A_main.RmtFontBold = 0 Then
            LB1.Font = New Font(A_main.RmtFontName, 36!)
        End If

        ' Setting Value outside the control's Minimum to Maximum range throws, which S_tr8_Load
        ' catches and reports, leaving both text boxes unfilled.
        NUN1.Value = A_main.RmtHyoTime
        TXT1.Text = A_main.Rmtlotaddress
        TXT2.Text = A_main.RmtEventName
    End Sub


End Class
