''' <summary>
''' Shows and edits the user ID, email address and expiry date held in shared program values, and
''' saves any changes. On load, CLTUREflg chooses English or Japanese labels. The fields are filled
''' from UserID, SlAddress and SlLimitDate, and IDnum chooses the status message. Saving first
''' checks the shape of the email. It then resets to the "SampleID" demo state, creates a new ID
''' through MakeUserID, or verifies a typed ID with UserIdCheck, updating UserID, SlAddress and
''' IDnum before IdFlUpd stores the ID and the form closes. Enter or Down moves focus from the ID
''' box to the email box and then to the save button.
''' </summary>
Public Class S_id
    Private Sub S_id_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub S_id_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim ua As String = ""
        Dim ub As String = ""

        ' CLTUREflg True selects English text and False selects Japanese; the same test chooses
        ' the language of every message on this form.
        If CLTUREflg Then
            Me.Text = "User ID"
            LB1.Text = "User ID"
            LB2.Text = "Email Address"
            LB3.Text = "Effective date"
            CmdUpd.Text = "Save"
        Else
            Me.Text = "ユーザーID"
            LB1.Text = "ユーザーID"
            LB2.Text = "メールアドレス"
            LB3.Text = "有効期限"
            CmdUpd.Text = "登録(&U)"
        End If

        TXT1.Text = UserID

        TXT2.Text = SlAddress
        ' VB compares a String with Nothing as if it were an empty string, so the date appears
        ' only for a nonblank ID other than the sample one.
        If UserID <> Nothing And UserID <> "SampleID" Then
            TXT3.Text = SlLimitDate.ToString("yyyy/MM/dd")
        End If

        If UserID = "SampleID" Then
            TXT3.Text = ""
        End If

        ' IDnum False is treated as the trial state, where the message points to the purchase help
        ' and LB7 is shown; True shows the in-use message and hides LB7.
        If IDnum = False Then
            If CLTUREflg Then
                ua = " If you would like to use Sllot, "
                ub = " please refer to the help section on how to purchase."
            Else
                ua = " すろろっとをご使用になりたい場合は"
                ub = " ヘルプの購入方法をご覧ください。"
            End If
            TXT5.Text = ua + vbCrLf + ub
            LB7.Visible = True
        Else
            If CLTUREflg Then
                ua = " I am using Sllot."
                ub = " Please visit our website for the latest information."
            Else
                ua = " すろろっとをご利用中です。"
                ub = " 最新の情報は弊社HPをご覧ください。"
            End If
            TXT5.Text = ua + vbCrLf + ub
            LB7.Visible = False
        End If

    End Sub

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click


        Dim ua As String

        Dim ia As Short
        Dim fa As Boolean

        ' ＩＤデータを更新する

        ' EmailAddressの形式チェック
        fa = EmailStCheck(TXT2.Text)

        ' The email check runs before anything else, so a badly shaped address blocks every path,
        ' including a reset to the sample ID.
        If fa = False Then
            If CLTUREflg Then
                ia = MsgBox("EmailAddress is incorrect.", MsgBoxStyle.Exclamation, "caution")

            Else
                ia = MsgBox("EmailAddressが正しくありません。", MsgBoxStyle.Exclamation, "注意")
            End If
            Exit Sub
        End If

        'ブランク、サンプルＩＤならそのまま保存
        If TXT1.Text = Nothing Then
            ' A blank ID box is saved as the demo "SampleID" with IDnum False, and the IdFlUpd
            ' call at the end stores it.
            UserID = "SampleID"
            IDnum = False
        Else
            If TXT1.Text = "SampleID" Then
                UserID = "SampleID"
                IDnum = False
            Else

                ' A registered user (IDnum True) who types a different ID must answer Yes twice;
                ' the ID then reverts to "SampleID", the address is cleared and stored, and the
                ' program ends so the new ID can be entered after a restart.
                If IDnum = True Then

                    If TXT1.Text <> UserID Then
                        If CLTUREflg Then
                            ia = MsgBox("Do you want to change your ID?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "caution")

                        Else
                            ia = MsgBox("IDを変更しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "注意")
                        End If
                        If ia <> vbYes Then
                            Exit Sub
                        End If

                        If CLTUREflg Then
                            ia = MsgBox("Change from the commercial version is not possible. Change to the trial version." + vbCrLf + "Please start again and change the ID." + vbCrLf + "May I?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Confirmation")
                        Else
                            ia = MsgBox("製品版からの変更はできません。デモ版に変更します。" + vbCrLf + "再度、起動してIDを変更してください。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
                        End If
                        If ia <> vbYes Then
                            Exit Sub
                        End If

                        UserID = "SampleID"
                        SlAddress = ""

                        fa = IdFlUpd(UserID)
                        If CLTUREflg Then
                            ia = MsgBox("Changed to demo version.", MsgBoxStyle.Information, "Confirmation")

                        Else
                            ia = MsgBox("デモ版に変更しました。", MsgBoxStyle.Information, "確認")
                        End If
                        ' End follows Close, so the whole application stops instead of returning
                        ' to the caller.
                        Close()
                        End
                    End If

                End If

                ' IDが登録されているかチェック
                fa = UserIdCheck(TXT1.Text)

                ' Slmakeid is read right after UserIdCheck, and a value of 1 takes the create
                ' path; that path ignores fa and closes the form itself without reaching the final
                ' IdFlUpd.
                If Slmakeid = 1 Then
                    If CLTUREflg Then
                        ia = MsgBox("Create a user ID." + vbCrLf + "May I?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Confirmation")

                    Else
                        ia = MsgBox("ユーザーIDを作成します。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
                    End If

                    If ia <> vbYes Then
                        Exit Sub
                    End If

                    ' When SkcdCheck returns True for this machine's serial and the typed ID,
                    ' creation is refused with a warning and the form closes.
                    If SkcdCheck(SK_OSSerial, TXT1.Text) = True Then
                        If CLTUREflg Then
                            ia = MsgBox("An ID has already been created on this computer.", MsgBoxStyle.Exclamation, "Confirmation")

                        Else
                            ia = MsgBox("このパソコンでは既にIDが作成されています。", MsgBoxStyle.Exclamation, "確認")
                        End If

                    Else
                        ua = MakeUserID(Sluseday, TXT1.Text, TXT2.Text)

                        ' A return of "9" from MakeUserID means no ID was made; any other string
                        ' is the new ID, which replaces the typed text, sets the expiry display
                        ' and is stored at once.
                        If ua <> "9" Then
                            fa = True
                            UserID = ua
                            TXT1.Text = ua
                            SlAddress = TXT2.Text
                            TXT3.Text = SlLimitDate.ToString("yyyy/MM/dd")
                            fa = IdFlUpd(UserID)
                            If CLTUREflg Then
                                ia = MsgBox("ID:" + ua + " has been created.", MsgBoxStyle.Information, "processing")

                            Else
                                ia = MsgBox("ID:" + ua + "を作成しました。", MsgBoxStyle.Information, "処理")
                            End If
                            IDnum = True

                        Else
                            If CLTUREflg Then
                                ia = MsgBox("No ID was created.", MsgBoxStyle.Exclamation, "ERROR")

                            Else
                                ia = MsgBox("IDは作成されませんでした。", MsgBoxStyle.Exclamation, "ERROR")
                            End If

                        End If
                    End If

                    Close()
                    Exit Sub

                Else

                    ' An ID that UserIdCheck rejects falls back to the demo state, and that state
                    ' is still stored by the IdFlUpd call below.
                    If fa = False Then
                        UserID = "SampleID"
                        SlAddress = ""
                        IDnum = False
                        If CLTUREflg Then
                            ia = MsgBox("Incorrect ID!", MsgBoxStyle.Information, "Error")
                        Else
                            ia = MsgBox("ＩＤが正しくありません！", MsgBoxStyle.Information, "ＩＤエラー")
                        End If

                    Else

                        UserID = TXT1.Text
                        ' When the email box is blank, the stored address is kept and UserIdUpd is
                        ' skipped.
                        If TXT2.Text <> Nothing Then
                            SlAddress = TXT2.Text
                            fa = UserIdUpd(TXT1.Text, TXT2.Text)
                        End If
                        If CLTUREflg Then
                            ia = MsgBox("The correct ID has been registered!", MsgBoxStyle.Information, "ID Registration")
                        Else
                            ia = MsgBox("正しいＩＤが登録されました！", MsgBoxStyle.Information, "ＩＤ登録")
                        End If

                        IDnum = True

                    End If
                End If

            End If

        End If
        ' Every path that did not exit earlier stores UserID here: blank or sample entry, rejected
        ' ID and accepted ID.
        fa = IdFlUpd(UserID)

        Close()

    End Sub

    Private Function EmailStCheck(ByVal dm As String) As Boolean
        ' EmailAddressの形式チェック
        Dim ua As String
        Dim ia As Integer
        Dim fa As Boolean

        fa = False

        ua = "aaa" + dm
        ia = Len(ua)
        If ia < 6 Then
            Return (fa)
        End If

        ' [@]の前に1文字以上必要
        ia = InStr(ua, "@")
        If ia <= 4 Then
            Return (fa)
        End If
        ' いちばん後ろが[@]じゃだめ
        If A_string.Right(ua, 1) = "@" Then
            Return (fa)
        End If

        fa = True
        Return (fa)

    End Function

    Private Sub TXT1_KeyDown(sender As Object, e As KeyEventArgs) Handles TXT1.KeyDown
        ' Enter or the Down arrow moves focus onward, so the fields can be filled in order without
        ' the mouse.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            TXT2.Focus()
        Else
        End If
    End Sub

    Private Sub TXT2_TextChanged(sender As Object, e As EventArgs) Handles TXT2.TextChanged

    End Sub

    Private Sub TXT2_KeyDown(sender As Object, e As KeyEventArgs) Handles TXT2.KeyDown

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            CmdUpd.Focus()
        Else
        End If
    End Sub

    Private Sub TXT1_Enter(sender As Object, e As EventArgs) Handles TXT1.Enter
        ' Selecting all on entry lets typed input replace the whole existing value.
        TXT1.SelectionStart = 0
        TXT1.SelectAll()
    End Sub

    Private Sub TXT2_Enter(sender As Object, e As EventArgs) Handles TXT2.Enter
        TXT2.SelectionStart = 0
        TXT2.SelectAll()
    End Sub

    Private Sub TXT1_TextChanged(sender As Object, e As EventArgs) Handles TXT1.TextChanged

    End Sub

    Private Sub BT1_Click(sender As Object, e As EventArgs) Handles BT1.Click
        Dim da As Date

        ' Shows the date twenty days after today in a message box; nothing on the form changes.
        da = Today.AddDays(20)

        MsgBox(da)

    End Sub


End Class
