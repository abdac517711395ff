' Resets the lottery state behind a confirmation form. On load it switches the captions to English
' when CltureFlg is set, then reads the probability table and the user settings. Checking CK1
' enables CmdClr. Its click zeroes the hit counts, recomputes the base probabilities, and writes
' the table back. It then zeroes the user-set probabilities, writes them, and deletes the log
' file.
Option Strict Off
Option Explicit On

Public Class Evset03

    Private Sub Evset03_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' A load error is only shown, so the form still opens and a clear can run on whatever the
    ''' tables already hold.
    ''' </summary>
    Private Sub Evset03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Clture_hyo()

        Try

            'RndSet.binファイル参照して抽選確率テーブルに格納
            RndSetRead()
            'usrset.binファイル参照してユーザー設定データをテーブルに格納
            UsrRndRead()

        Catch p As System.Exception

            MsgBox(p.Message, MsgBoxStyle.Exclamation, "LOAD ERR")

        End Try
    End Sub
    Private Sub Clture_hyo()

        If CltureFlg Then

            Me.Text = "New game"

            LB1.Text = "This process is used to start the lottery from the beginning."
            LB2.Text = "Optional probability settings and lottery logs are cleared."
            CK1.Text = "Lock"
            CmdClr.Text = "Go"
        End If
    End Sub
    ''' <summary>
    ''' CmdClr can be clicked only while CK1 is checked, so the clear needs two deliberate actions.
    ''' </summary>
    Private Sub CK1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged
        If CK1.Checked Then
            Me.CmdClr.Enabled = True
        Else
            Me.CmdClr.Enabled = False
        End If

    End Sub
    Private Sub CmdClr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdClr.Click
        On Error GoTo Error_n
        Dim I As Integer
        Dim X As Long
        Dim z As Long

        For i = 0 To 7
            ATASUU(i) = 0
            ' When ZENSUU is zero, KAK_P1 keeps its old values instead of dividing by zero; for
            ' example, HONSUU(i) = 20 and ZENSUU = 400 give 0.05.
            If ZENSUU >= 1 Then
                KAK_P1(i) = HONSUU(i) / ZENSUU
            End If
        Next i

        KAK_OUT2 = 0

        If ZENSUU >= 1 Then
            KAK_OUT3 = KAK_OUT1 / ZENSUU
        End If

        残本数 = ZENSUU
        ' The table is written here, before the user-set fields are zeroed and saved by
        ' UsrRndWrite.
        RndSetWrite()
        For i = 0 To 7
            KAK_P2(i) = 0.0!
        Next i

        KakDft1 = 0.0!
        KakDft2 = 0.0!
        KakDft3 = 0.0!
        KakDft4 = 0.0!
        KakDft5 = 0.0!

        KaKuse1 = False

        UsrRndWrite()
        LogClr()
        If CltureFlg = True Then
            X = MsgBox("Cleared!", vbInformation, "New game")
        Else
            X = MsgBox("クリアしました！", vbInformation, "新規ゲーム")
        End If
        Me.Close()
        Exit Sub

Error_n:

        If CltureFlg = True Then
            z = MsgBox("Data is incorrect.", vbExclamation, "Error")
        Else
            z = MsgBox("データが不正です。", vbExclamation, "クリア時のエラー")
        End If

        Me.Close()
        Exit Sub

    End Sub
    Private Sub LogClr()
        On Error GoTo Error_gyo
        Dim y As Integer
        Dim x As Long
        ' Opening the file for Output creates or truncates it before it is deleted.
        y = FreeFile()
        FileClose(y)
        'ファイルを開く
        FileOpen(y,
                 LogFlname,
                 OpenMode.Output, OpenAccess.Default,
                 OpenShare.Default, -1)
        FileClose(y)

        IO.File.Delete(LogFlname)
        Exit Sub
' Errors are reported here and not raised, so CmdClr_Click still shows its cleared message
' afterward.
Error_gyo:
        FileClose(y)
        If CltureFlg = True Then
            x = MsgBox("Unable to clear log!", vbExclamation Or vbOKOnly, "log clear")
        Else
            x = MsgBox("ログのクリアができません！", vbExclamation Or vbOKOnly, "log clear")
        End If


    End Sub
End Class
