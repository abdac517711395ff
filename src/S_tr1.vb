''' <summary>
''' Lottery log window. On load it reads kakurnd1.dat into shared globals, loads settings through
''' KanReadB and, when logging is on, lists log records in List1. The shared LogLvNo drives the
''' rest: the combo sets it, LogFileRead and the CSV export both filter by it, and Save passes it
''' with LogUse to KanSetB. The log is a random-access file of RTDATA records at LogFlname, and only
''' records whose DRX1 is "1" are used. CltureFlg picks English or Japanese texts throughout.
''' </summary>
Public Class S_tr1

    ''' <summary>
    ''' Combo texts: index 0 means no filter and indexes 1 to 8 are levels. Each index equals the
    ''' LogLvNo it stands for, so the form can select an entry with CB1.Text = SetNam5(LogLvNo).
    ''' </summary>
    Dim SetNam5(9) As String
    ''' <summary>
    ''' Holds the CSV path that CmdCsv_Click chooses and LogFileRead_TxtWrite writes to.
    ''' </summary>
    Dim FLname5 As String

    Private Sub S_tr1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it closes.
        Me.Dispose()
    End Sub

    Private Sub S_tr1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Clture_hyo()

        '全数読込
        ZenSuuRead()

        '環境設定ファイル読込
        KanReadB()

        '抽選ログをとるとった
        If LogUse = True Then
            ' The list is filled on load only when logging is on. Otherwise List1 stays empty
            ' until Redisplay is pressed.
            OP1.Checked = True
            OP2.Checked = False

            LogFileRead()

        Else
            OP1.Checked = False
            OP2.Checked = True

        End If

        '抽選ログ表示条件
        If CltureFlg = True Then
            SetNam5(0) = "All"
        Else
            SetNam5(0) = "すべて"
        End If

        Dim AAA01 As Integer

        For AAA01 = 1 To 8
            If CltureFlg = True Then
                ' For example, AAA01 = 3 gives "more than 3" in English and "3以上" in Japanese. The
                ' combo parsing depends on where the digit sits: last in English, first in
                ' Japanese.
                SetNam5(AAA01) = "more than " & Trim(Str(AAA01))
            Else
                SetNam5(AAA01) = Trim(Str(AAA01)) & "以上"
            End If
        Next

        CB1.Items.Clear()
        CB1.Items.Add(SetNam5(0))
        For AAA01 = 1 To 8
            CB1.Items.Add(SetNam5(AAA01))
        Next
        CB1.Text = SetNam5(LogLvNo)
    End Sub

    Private Sub Clture_hyo()

        ' When CltureFlg is False nothing is changed, so the controls keep the texts they already
        ' have.
        If CltureFlg = True Then

            Me.Text = "Log"
            LB01.Text = "Settings"
            LB02.Text = "Display Conditions"
            CmdHyo.Text = "Redisplay"
            CmdCsv.Text = "Csv"
            CmdUpd.Text = "Save"
            OP1.Text = "Record"
            OP2.Text = "No Record"

        End If

    End Sub

    Private Sub CmdCsv_Click(sender As Object, e As EventArgs) Handles CmdCsv.Click

        Dim BB01 As Long

        If CltureFlg = True Then
            BB01 = MsgBox("Do you want to save to a CSV file?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirm")
        Else
            BB01 = MsgBox("ＣＳＶファイルに保存しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If BB01 <> vbYes Then Exit Sub

        ' This checks the rows currently displayed, not the log file itself.
        If List1.Items.Count <= 0 Then
            If CltureFlg = True Then
                BB01 = MsgBox("No data！", MsgBoxStyle.Exclamation, "Caution")
            Else
                BB01 = MsgBox("データがありません！", MsgBoxStyle.Exclamation, "注意")
            End If

        Else

            If CltureFlg = True Then
                SaveFileDialog1.Title = "Storing Lottery Logs"
                SaveFileDialog1.Filter =
             "CSV File|*.CSV"
            Else
                SaveFileDialog1.Title = "抽選ログの保存"
                SaveFileDialog1.Filter =
             "CSVﾌｧｲﾙ|*.CSV"
            End If

            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            FLname5 = SaveFileDialog1.FileName

            ' Padding with four spaces keeps short names safe to test. For example, "log" becomes
            ' "    LOG", its last four characters " LOG" do not match, and the name becomes
            ' "log.CSV". "a.csv" already ends in ".CSV" and is kept as is.
            If UCase$(A_string.Right("    " & FLname5.ToUpper(), 4)) <> ".CSV" Then
                FLname5 = FLname5 & ".CSV"
            End If

            ' An empty name has become ".CSV" and is rejected here.
            If UCase$(FLname5) = ".CSV" Then
                If CltureFlg = True Then
                    BB01 = MsgBox("No file name!", MsgBoxStyle.Exclamation, "Caution")
                Else
                    BB01 = MsgBox("ファイル名がありません！", MsgBoxStyle.Exclamation, "注意")
                End If

                Exit Sub
            End If

            ' The export rereads the log file with the current LogLvNo. If the combo changed since
            ' the last Redisplay, the CSV can differ from List1.
            LogFileRead_TxtWrite()

        End If
    End Sub

    Private Sub LogFileRead()

        Dim FL As Integer : FL = FreeFile()

        Dim JYU1 As RTDATA
        JYU1 = New RTDATA  '   初期化

        '抽選ログ読込

        Dim FLCNT As Long

        Dim RECCNT As Long
        Dim EE03 As String

        Dim R1(8) As String

        Dim EEN As String
        Dim EE1 As String
        Dim EE2 As String
        Dim EE3 As String
        Dim EE4 As String
        Dim EE5 As String
        Dim EE6 As String
        Dim EE7 As String
        Dim EE8 As String
        Dim EEE As String

        FileClose(FL)
        ' The record length is the size of RTDATA, so each FileGet record number selects one whole
        ' record.
        FileOpen(FL, LogFlname, OpenMode.Random, , , Len(JYU1))

        ' The record count is the file length divided by the record size. For example, 1000 bytes
        ' with 100-byte records gives 10.
        FLCNT = CLng(FileLen(LogFlname) / Len(JYU1))

        For RECCNT = 1 To FLCNT

            FileGet(FL, JYU1, RECCNT)

            EE03 = JYU1.DRX1

            If EE03 = "1" Then

                R1(1) = JYU1.DR1
                R1(2) = JYU1.DR2
                R1(3) = JYU1.DR3
                R1(4) = JYU1.DR4
                R1(5) = JYU1.DR5
                R1(6) = JYU1.DR6
                R1(7) = JYU1.DR7
                R1(8) = JYU1.DR8

                ' A LogLvNo of 0 keeps every record. Otherwise a record is kept only when Val(DR2)
                ' is at most LogLvNo: with LogLvNo 3, a DR2 of "2" is kept and "5" is dropped.
                If LogLvNo = 0 Or Val(R1(2)) <= LogLvNo Then

                    ' The row is built as fixed columns. The record number is right-aligned in 4
                    ' characters plus a space, so record 7 becomes "   7 ". DR2 to DR5, DR7 and
                    ' DR8 are right-aligned in 3, and DR1 is inserted unchanged.
                    EEN = A_string.Right("    " & Trim(CStr(RECCNT)), 4) & " "
                    EE1 = R1(1)
                    EE2 = A_string.Right("   " & Trim(R1(2)), 3)
                    EE3 = A_string.Right("   " & Trim(R1(3)), 3)
                    EE4 = A_string.Right("   " & Trim(R1(4)), 3)
                    EE5 = A_string.Right("   " & Trim(R1(5)), 3) & " "
                    ' DR6 is not trimmed and is right-aligned in a 24-character column.
                    EE6 = A_string.Right((New String(" "c, 24) & (R1(6))), 24)
                    EE7 = A_string.Right("   " & Trim(R1(7)), 3)
                    EE8 = A_string.Right("   " & Trim(R1(8)), 3)
                    EEE = ""
                    EEE = EEN & EE1 & EE2 & EE3 & EE4 & EE5 & EE6 & EE7 & EE8

                    List1.Items.Add(EEE)

                End If


            End If

        Next

        FileClose(FL)

    End Sub

    Private Sub LogFileRead_TxtWrite()

        Dim JYU2 As RTDATA
        Dim BB01 As Long
        Dim CC01 As Long

        Dim RXX1 As String

        JYU2 = New RTDATA  '   初期化

        '抽選ログ読込


        Dim FL As Integer : FL = FreeFile()

        FileClose(FL)
        FileOpen(FL, LogFlname, OpenMode.Random, , , Len(JYU2))

        Dim AAFL As Integer : AAFL = FreeFile()

        FileClose(AAFL)
        ' If the CSV file cannot be opened, the log file is closed first and the error is rethrown
        ' to the caller.
        Try
            FileOpen(AAFL, FLname5, OpenMode.Output)
        Catch
            FileClose(FL)
            Throw
        End Try

        BB01 = CLng(FileLen(LogFlname) / Len(JYU2))

        Dim CTNDT As Long

        For CTNDT = 1 To BB01

            FileGet(FL, JYU2, CTNDT)

            RXX1 = JYU2.DRX1

            If RXX1 = "1" Then

                If LogLvNo = 0 Or Val(JYU2.DR2) <= LogLvNo Then
                    ' WriteLine puts the record number first, then DR1 to DR8, separated by commas
                    ' with string fields in quotes. It uses the same filter as LogFileRead.
                    WriteLine(AAFL, CTNDT, JYU2.DR1, JYU2.DR2, JYU2.DR3, JYU2.DR4, JYU2.DR5, JYU2.DR6, JYU2.DR7, JYU2.DR8)
                End If

            End If

        Next

        FileClose(AAFL)
        FileClose(FL)

        If CltureFlg = True Then
            CC01 = MsgBox("The file (" & FLname5 & ") was created.", MsgBoxStyle.Information, "Processing Result")
        Else
            CC01 = MsgBox("ファイル(" & FLname5 & ")を作成しました。", MsgBoxStyle.Information, "結果")
        End If

    End Sub

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click

        Dim BB01 As Long

        ' Any error from here on, including inside KanSetB, jumps to CmdUpd_Err.
        On Error GoTo CmdUpd_Err ' エラーの場合.

        If CltureFlg = True Then
            BB01 = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirm")
        Else
            BB01 = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If BB01 = vbNo Then Exit Sub

        If OP1.Checked = True Then
            LogUse = True
        Else
            LogUse = False
        End If

        If CltureFlg = True Then
            ' The level is parsed from the combo text. "more than 3" yields its last character,
            ' "3". "All" yields "l", whose Val is 0. In Japanese, "3以上" yields "3" and "すべて"
            ' yields 0.
            LogLvNo = Val(A_string.Right(" " & CB1.Text, 1))
        Else
            LogLvNo = Val(A_string.Left(CB1.Text & " ", 1))
        End If

        KanSetB()

        If CltureFlg = True Then
            BB01 = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
        Else
            BB01 = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        End If

        ' The form closes after a successful save as well as after an error.
        Me.Close()

        Exit Sub

CmdUpd_Err:

        ' エラー発生時の処理
        If CltureFlg = True Then
            BB01 = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation, "Error")
        Else
            BB01 = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        End If
        Me.Close()

    End Sub

    Private Sub ZenSuuRead()

        Dim AA As Long
        Dim AAI As Integer : AAI = FreeFile()

        Try
            Dim DDFILE As String
            DDFILE = SllotDataFolder & "\kakurnd1.dat"

            Dim ERRCK1 As Integer
            ERRCK1 = 0

            'ファイルが開かれていたら強制的にクローズ
            FileClose(AAI)

            ' The file is read sequentially, so the values must appear in exactly the order of the
            ' Input calls below.
            FileOpen(AAI, DDFILE, OpenMode.Input)

            'ファイルからの読込み
            For CNTF1 As Integer = 0 To 7
                Input(AAI, HONSUU(CNTF1))
                Input(AAI, ATASUU(CNTF1))
                Input(AAI, KAK_P1(CNTF1))

            Next CNTF1

            Input(AAI, ZENSUU)
            Input(AAI, KAK_OUT1)
            Input(AAI, KAK_OUT2)
            Input(AAI, KAK_OUT3)
            Input(AAI, 残本数)

            FileClose(AAI)

        Catch ex As Exception
            'エラー時処理

            FileClose(AAI)

            ' After this message, End stops the whole application. The form never opens without
            ' these values.
            If CltureFlg = True Then
                AA = MsgBox("Data is incorrect.(kakurnd1)", MsgBoxStyle.Exclamation, "FileRead")
            Else
                AA = MsgBox("データが不正です。(kakurnd1)", MsgBoxStyle.Exclamation, "FileRead")
            End If
            End

        End Try

    End Sub

    Private Sub CB1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1.SelectedIndexChanged

        If CltureFlg = True Then
            ' The parsing matches CmdUpd_Click. LogLvNo changes at once, without saving, so
            ' Redisplay and the CSV export use the new level.
            LogLvNo = Val(A_string.Right(" " + CB1.Text, 1))
        Else
            LogLvNo = Val(A_string.Left(CB1.Text + " ", 1))
        End If

    End Sub

    Private Sub CmdHyo_Click(sender As Object, e As EventArgs) Handles CmdHyo.Click
        ' LogFileRead only appends rows, so the list is cleared first to avoid duplicates.
        List1.Items.Clear()
        LogFileRead()

    End Sub
End Class
