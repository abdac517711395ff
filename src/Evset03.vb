''' <summary>
''' Resets a lottery to its start: loading reads the stored settings and user probability data,
''' CmdClr (enabled only while CK1 is ticked) zeroes win counts, recomputes base probabilities,
''' saves both data sets, empties the log and closes the form; English texts apply when
''' A_start.CltureFlg is set.
''' </summary>
Public Class Evset03
    Private Sub Evset03_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
    Private Sub Evset03_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Clture_hyo()
        Try
            ' A read failure only shows a message and leaves the form open, so a reset then works
            ' on whatever values are in memory.
            A_main.RndSetRead()
            A_main.UsrRndRead()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    Private Sub Clture_hyo()
        If A_start.CltureFlg Then
            Text = "New game"
            LB1.Text = "This process is used to start the lottery from the beginning."
            LB2.Text = "Optional probability settings and lottery logs are cleared."
            CK1.Text = "Lock"
            CmdClr.Text = "Go"
        End If
    End Sub
    Private Sub CK1_CheckedChanged(sender As Object, e As EventArgs) Handles CK1.CheckedChanged
        If CK1.Checked Then CmdClr.Enabled = True Else CmdClr.Enabled = False
    End Sub
    Private Sub CmdClr_Click(sender As Object, e As EventArgs) Handles CmdClr.Click
        ' Any runtime error jumps to PGER, which reports bad data and closes; values assigned
        ' before the error stay changed.
        On Error GoTo PGER
        Dim msg As Long, ii As Integer
        For ii = 0 To 7
            A_main.ATASUU(ii) = 0 '獲得数
            If A_main.ZENSUU >= 1 Then
                ' Base probability is the item's count over the total, e.g. HONSUU 5 and ZENSUU
                ' 100 give 0.05; with ZENSUU below 1 the old value is kept, avoiding division by
                ' zero.
                A_main.KAK_P1(ii) = CSng(A_main.HONSUU(ii) / A_main.ZENSUU) '確率(1)
            End If
        Next
        A_main.KAK_OUT2 = 0 '抽選本数(出た数の合計)
        If A_main.ZENSUU >= 1 Then
            A_main.KAK_OUT3 = CSng(A_main.KAK_OUT1 / A_main.ZENSUU) '実行確率
        End If
        A_main.残本数 = A_main.ZENSUU '残本数セット
        A_main.RndSetWrite()
        For ii = 0 To 7
            A_main.KAK_P2(ii) = 0 '確率(2)
        Next
        A_main.KakDft1 = 0
        A_main.KakDft2 = 0
        A_main.KakDft3 = 0
        A_main.KakDft4 = 0
        A_main.KakDft5 = 0
        A_main.KaKuse1 = False
        A_main.UsrRndWrite()
        LogClr()
        If A_start.CltureFlg Then
            msg = MsgBox("Cleared!", MsgBoxStyle.Information, "New game")
        Else
            msg = MsgBox("クリアしました！", MsgBoxStyle.Information, "新規ゲーム")
        End If
        Close()
        Exit Sub
PGER:
        If A_start.CltureFlg Then
            msg = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation, "Error")
        Else
            msg = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "クリア時のエラー")
        End If
        Close()
    End Sub
    Private Sub LogClr()
        Dim msg As Long
        Dim fn As Integer
        On Error GoTo PGER
        fn = FreeFile()
        FileClose(fn)
        ' Output mode truncates the log to zero length; errors here show their own message and do
        ' not reach CmdClr_Click, which still reports success.
        FileOpen(fn, A_main.LogFlname, OpenMode.Output)
        FileClose(fn)
        Exit Sub
PGER:
        FileClose(fn)
        If A_start.CltureFlg Then
            msg = MsgBox("Unable to clear log!", vbExclamation, "log clear")
        Else
            msg = MsgBox("ログのクリアができません！", vbExclamation, "log clear")
        End If
    End Sub
End Class
