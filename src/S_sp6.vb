''' <summary>
''' Edits frame-effect settings that live as shared fields of A_main: nine frame colors in picture
''' boxes, three flash intervals, a frame thickness, two on/off options, another interval and two
''' extra frame colors. On load the nine boxes are found by name and share one click handler,
''' A_kankyou.KanRead9 is called, and DL_DATA then copies A_main into the controls. Each of the
''' three test buttons toggles a timer that cycles one group of three colors through a preview
''' label. Save runs up_data to copy the controls back into A_main before A_kankyou.KanSet9 is
''' called. Init writes preset values into A_main and reloads the controls without calling KanSet9.
''' </summary>
Public Class S_sp6
    ''' <summary>
    ''' Position of each timer within its own group of three colors, kept in the range 0 to 2 by the
    ''' tick handlers.
    ''' </summary>
    Private CNT1 As Short
    Private CNT2 As Short
    Private CNT3 As Short
    ''' <summary>
    ''' Tracks whether the matching test timer is running, so one button both starts and stops it.
    ''' </summary>
    Private TstR1 As Boolean
    Private TstR2 As Boolean
    Private TstR3 As Boolean
    ''' <summary>
    ''' Parallel arrays over indexes 0 to 8, where 0-2 feed LC1, 3-5 feed LC2 and 6-8 feed LC3.
    ''' </summary>
    Private PicNM(8) As String
    Private PicBk(8) As PictureBox
    Private Sub S_sp6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub S_sp6_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Clture_hyo()
        Try
            Dim CX As Short
            ' Control names are built as "Picx0" to "Picx8". If a name is not found, PicBk holds
            ' Nothing and the AddHandler loop throws, which the Catch reports.
            For CX = 0 To 8
                PicNM(CX) = "Picx" & CStr(CX)
            Next
            For CX = 0 To 8
                PicBk(CX) = DirectCast(Controls(PicNM(CX)), PictureBox)
            Next
            For CX = 0 To 8
                AddHandler PicBk(CX).Click, AddressOf PicBk_Click
            Next
            ' The settings must be read before DL_DATA, which only copies A_main into the
            ' controls.
            Call A_kankyou.KanRead9()
            Call DL_DATA()
            ' The timers start off, so the previews move only after a test button is pressed.
            TM1.Enabled = False
            TM2.Enabled = False
            TM3.Enabled = False
            TstR1 = False
            TstR2 = False
            TstR3 = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub Clture_hyo()
        ' English captions are set only when the flag is True. Otherwise the designer captions
        ' stay.
        If A_start.CltureFlg = True Then
            Me.Text = "Effect"
            Me.LB01.Text = "Standby color"
            Me.LB02.Text = "Static color"
            Me.LB03.Text = "Flashing frame"
            Me.LB04.Text = "During operation"
            Me.LB05.Text = "When reaching"
            Me.LB06.Text = "When wining"
            Me.LB07.Text = "Frame Thickness"
            Me.LB08.Text = "Winning flashing"
            Me.LB09.Text = "Interval"
            Me.LB21.Text = "Interval(1/100sec)"
            Me.LB22.Text = "Frame color setting"
            Me.LB23.Text = "Interval(1/100sec)"
            Me.BT1.Text = "Setting"
            Me.BT5.Text = "Setting"
            Me.OP1.Text = "Do"
            Me.OP2.Text = "Undo"
            Me.OP3.Text = "Do"
            Me.OP4.Text = "Undo"
            Me.CmdTst1.Text = "Test"
            Me.CmdTst2.Text = "Test"
            Me.CmdTst3.Text = "Test"
            Me.CmdInit.Text = "Init"
            Me.CmdUpd.Text = "Save"
        End If
    End Sub
    Private Sub PicBk_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Finds the clicked box's position in PicBk, which gives an index from 0 to 8.
        Dim Cidx As Integer = A_uty.CtrlArr.GetIndex(sender, PicBk)
        With ColorDialog1
            .AllowFullOpen = True
            ' The dialog opens on the box's current color, and Cancel leaves it unchanged. A new
            ' color stays in the box until up_data saves it.
            .Color = PicBk(Cidx).BackColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                PicBk(Cidx).BackColor = .Color
            End If
        End With
        Select Case Cidx
            Case 0
            Case 3
            Case 6
        End Select
    End Sub

    Public Sub DL_DATA()
        Dim CX As Integer
        For CX = 0 To 8
            ' WakuCol holds Win32 color integers. up_data converts them back with ToOle, so the
            ' pair round-trips.
            PicBk(CX).BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.WakuCol(CX))
        Next
        ' Each preview label starts on the first color of its group.
        Me.LC1.BackColor = PicBk(0).BackColor
        Me.LC2.BackColor = PicBk(3).BackColor
        Me.LC3.BackColor = PicBk(6).BackColor
        Me.LC4.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.ドラム枠色)
        Me.LC5.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.停止枠色)

        ' NumericUpDown.Value throws if the stored value is outside the control's Minimum to
        ' Maximum range. During Load the Catch reports this.
        Me.NUM1.Value = A_main.WakuInt1
        Me.NUM2.Value = A_main.WakuInt2
        Me.NUM3.Value = A_main.WakuInt3
        Me.NUM4.Value = A_main.WakuW

        ' Checking one radio button of each pair leaves the other unchecked.
        If A_main.WakuUse = True Then
            Me.OP1.Checked = True
        Else
            Me.OP2.Checked = True
        End If
        If A_main.StpFrsh = True Then
            Me.OP3.Checked = True
        Else
            Me.OP4.Checked = True
        End If
        Me.NUM5.Value = A_main.DINT9
    End Sub

    Private Sub OP1_CheckedChanged(sender As Object, e As EventArgs) Handles OP1.CheckedChanged

        ' The notice appears only on a change from off to on. WakuUse is set at once, before any
        ' save.
        If A_main.WakuUse = False And Me.OP1.Checked = True Then
            Dim iRetCd As Long
            Dim TITL1, STR1, STR2, STR3, TTL As String
            If A_start.CltureFlg = True Then
                TITL1 = "Flashing requires CPU power."
                STR1 = "Pay particular attention to short intervals."
                STR2 = "If it freezes while blinking, it is necessary to increase the interval or reduce the size of the drum."
                STR3 = "(It is not a defect.)"
                TTL = "Notes"
            Else
                TITL1 = "点滅はＣＰＵのパワーを必要とします。"
                STR1 = "間隔が短い場合は特に注意してください。"
                STR2 = "点滅中にフリーズするようでしたら、間隔をあける、ドラムを小さくするなどの対処が必要です。"
                STR3 = "(不具合ではありません)"
                TTL = "注意事項"
            End If
            iRetCd = MsgBox(TITL1 & vbCrLf & STR1 & vbCrLf & STR2 & vbCrLf & STR3, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, TTL)
            A_main.WakuUse = True
        End If
    End Sub

    Private Sub OP2_CheckedChanged(sender As Object, e As EventArgs) Handles OP2.CheckedChanged
        ' CheckedChanged fires when OP2 is checked and also when it is unchecked.
        A_main.WakuUse = False
    End Sub

    Private Sub TM1_Tick(sender As Object, e As EventArgs) Handles TM1.Tick
        ' The counter steps 1, 2, 0, 1 and so on. Because DL_DATA showed index 0 first, the first
        ' tick moves to index 1.
        If CNT1 < 2 Then
            CNT1 += 1
        Else
            CNT1 = 0
        End If
        Me.LC1.BackColor = PicBk(CNT1).BackColor
    End Sub
    Private Sub TM2_Tick(sender As Object, e As EventArgs) Handles TM2.Tick
        If CNT2 < 2 Then
            CNT2 += 1
        Else
            CNT2 = 0
        End If
        ' The offset of 3 maps CNT2 onto indexes 3-5, just as TM3 uses an offset of 6 for indexes
        ' 6-8.
        Me.LC2.BackColor = PicBk(CNT2 + 3).BackColor
    End Sub

    Private Sub TM3_Tick(sender As Object, e As EventArgs) Handles TM3.Tick
        If CNT3 < 2 Then
            CNT3 += 1
        Else
            CNT3 = 0
        End If
        Me.LC3.BackColor = PicBk(CNT3 + 6).BackColor
    End Sub
    Private Sub NUM4_ValueChanged(sender As Object, e As EventArgs) Handles NUM4.ValueChanged

    End Sub

    Private Sub CmdTst1_Click(sender As Object, e As EventArgs) Handles CmdTst1.Click
        If TstR1 = False Then
            TstR1 = True
            ' The control value is in hundredths of a second, and multiplying by 10 gives the
            ' timer's milliseconds; for example, 20 becomes 200 ms. The interval is read only when
            ' the test starts.
            TM1.Interval = CInt((NUM1.Value * 10))
            TM1.Enabled = True
            Me.CmdTst1.Text = "STOP"
        Else
            ' The restored caption depends on the language flag.
            If A_start.CltureFlg = True Then
                Me.CmdTst1.Text = "TEST"
            Else
                Me.CmdTst1.Text = "テスト"
            End If
            TstR1 = False
            TM1.Enabled = False
        End If
    End Sub

    Private Sub CmdTst2_Click(sender As Object, e As EventArgs) Handles CmdTst2.Click
        If TstR2 = False Then
            TstR2 = True
            TM2.Interval = CInt((NUM2.Value * 10))
            TM2.Enabled = True
            Me.CmdTst2.Text = "STOP"
        Else
            If A_start.CltureFlg = True Then
                Me.CmdTst2.Text = "TEST"
            Else
                Me.CmdTst2.Text = "テスト"
            End If
            TstR2 = False
            TM2.Enabled = False
        End If
    End Sub

    Private Sub CmdTst3_Click(sender As Object, e As EventArgs) Handles CmdTst3.Click
        If TstR3 = False Then
            TstR3 = True
            TM3.Interval = CInt((NUM3.Value * 10))
            TM3.Enabled = True
            Me.CmdTst3.Text = "STOP"
        Else
            If A_start.CltureFlg = True Then
                Me.CmdTst3.Text = "TEST"
            Else
                Me.CmdTst3.Text = "テスト"
            End If
            TstR3 = False
            TM3.Enabled = False
        End If
    End Sub

    Private Sub CmdInit_Click(sender As Object, e As EventArgs) Handles CmdInit.Click
        Dim iRetCd As Long
        If A_start.CltureFlg = True Then
            iRetCd = MsgBox("Do you want to default settings?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirmation")
            Me.CmdTst3.Text = If(TstR3, "STOP", "TEST")
        Else
            iRetCd = MsgBox("設定を初期値にしますか?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If

        ' The preset values go into A_main and are shown through DL_DATA. Nothing is stored until
        ' Save calls KanSet9.
        If iRetCd = vbYes Then
            A_main.WakuInt1 = 20
            A_main.WakuInt2 = 10
            A_main.WakuInt3 = 5

            A_main.WakuCol(0) = &H800000
            A_main.WakuCol(1) = &HA20000
            A_main.WakuCol(2) = &HFF0000
            A_main.WakuCol(3) = &HFF
            A_main.WakuCol(4) = &H804000
            A_main.WakuCol(5) = &H4080
            A_main.WakuCol(6) = &HFF00
            A_main.WakuCol(7) = &HFFFF
            A_main.WakuCol(8) = &HFF

            A_main.WakuW = 16
            A_main.WakuUse = False
            A_main.DINT9 = 10
            A_main.StpFrsh = False

            A_main.DINT9 = 10
            A_main.ドラム枠色 = &H8000
            A_main.停止枠色 = &HFF0000
            Call DL_DATA()
        End If
    End Sub

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        ' Any error in up_data or KanSet9 jumps to L0, which shows an error and closes the form
        ' without the "Saved" message.
        On Error GoTo L0
        Dim iRetCd As Long
        If A_start.CltureFlg = True Then
            iRetCd = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmation")
        Else
            iRetCd = MsgBox("設定を登録しますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認")
        End If

        If iRetCd = vbYes Then
            ' up_data must run first so that KanSet9 receives the current control values.
            Call up_data()
            Call A_kankyou.KanSet9()
            If A_start.CltureFlg = True Then
                iRetCd = MsgBox("Saved.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Result")
            Else
                iRetCd = MsgBox("登録しました。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "結果")
            End If
            Me.Close()
        End If
        Exit Sub
L0:
        If A_start.CltureFlg = True Then
            iRetCd = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error")
            Me.Close()
        Else
            iRetCd = MsgBox("データが不正です。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "登録時エラー")
            Me.Close()
        End If
    End Sub
    Private Sub up_data()
        If Me.OP1.Checked = True Then
            A_main.WakuUse = True
        Else
            A_main.WakuUse = False
        End If
        Dim CX As Integer
        For CX = 0 To 8
            ' ToOle is the counterpart of the FromWin32 read in DL_DATA.
            A_main.WakuCol(CX) = System.Drawing.ColorTranslator.ToOle(PicBk(CX).BackColor)
        Next

        ' The decimal control values are converted implicitly to the types of the A_main fields.
        A_main.WakuInt1 = NUM1.Value
        A_main.WakuInt2 = NUM2.Value
        A_main.WakuInt3 = NUM3.Value
        A_main.WakuW = NUM4.Value

        If Me.OP3.Checked = True Then
            A_main.StpFrsh = True
        Else
            A_main.StpFrsh = False
        End If
        A_main.DINT9 = NUM5.Value
    End Sub
    Private Sub BT1_Click(sender As System.Object, e As System.EventArgs) Handles BT1.Click
        With ColorDialog1
            .AllowFullOpen = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' This drum frame color is written to A_main immediately, not through up_data, and
                ' the LC4 preview is updated to match. BT5 does the same for the stop frame color
                ' and LC5.
                A_main.ドラム枠色 = System.Drawing.ColorTranslator.ToOle(.Color)
                Me.LC4.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub BT5_Click(sender As System.Object, e As System.EventArgs) Handles BT5.Click
        With ColorDialog1
            .AllowFullOpen = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                A_main.停止枠色 = System.Drawing.ColorTranslator.ToOle(.Color)
                Me.LC5.BackColor = .Color
            End If
        End With
    End Sub

End Class
