' A form for editing ten integer weights (SpKaku) and a cutoff (ReachCut), which shows each
' weight's share within its group as a percentage. On load it gathers the controls NUM0–NUM9 and
' LB0–LB9 into arrays by name and attaches shared handlers to them. It then calls KanReadA and
' fills the controls from SpKaku, ReachCut and SpKakuRL. When a spinner loses focus, its value
' goes back into SpKaku and the percentages are recalculated. Save copies every spinner into the
' shared values before calling KanSetA, and Init writes fixed defaults without calling KanSetA.
Option Strict On
Option Explicit On

Imports VB = Microsoft.VisualBasic

Public Class S_sp7
    Dim prenum As Integer
    ''' <summary>
    ''' Element i is the control named NUM i. The event handlers depend on the sender being found in
    ''' this array.
    ''' </summary>
    Dim Numx(9) As NumericUpDown
    Dim Lbxx(9) As Label

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        ' Any runtime error in up_data or KanSetA jumps to ERR_sbt, which shows an error and
        ' closes the form without the success message.
        On Error GoTo ERR_sbt

        Dim msgrc As VB.MsgBoxResult
        If A_start.CltureFlg Then
            msgrc = MsgBox("Do you want to save your settings?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Confirmation")
        Else
            msgrc = MsgBox("設定を登録しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "確認")
        End If
        If msgrc <> VB.MsgBoxResult.Yes Then Exit Sub

        ' The spinners are copied into SpKaku and ReachCut first, so KanSetA sees the values
        ' currently on screen.
        up_data()
        Call KanSetA()
        If A_start.CltureFlg Then
            msgrc = MsgBox("Saved.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Result")
        Else
            msgrc = MsgBox("登録しました。", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "結果")
        End If
        Me.Close()
        Exit Sub

ERR_sbt:
        If A_start.CltureFlg Then
            msgrc = MsgBox("Data is incorrect.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Error")
        Else
            msgrc = MsgBox("データが不正です。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "登録エラー")
        End If

        Me.Close()
    End Sub
    Private Sub DL_DATA()
        Dim i As Integer

        For i = 0 To 9
            ' The NumericUpDown setter throws if a loaded value lies outside the control's
            ' Minimum–Maximum range. Load catches that and reports it.
            Numx(i).Value = CType(SpKaku(i), Decimal)
        Next
        NUMEX.Value = CType(ReachCut, Decimal)

        For i = 0 To 9
            ' The labels show the stored SpKakuRL percentages rather than recomputing them from
            ' SpKaku.
            Lbxx(i).Text = Format(SpKakuRL(i), "##0.00") & "%"
        Next
    End Sub
    Private Sub up_data()
        Dim i As Integer

        For i = 0 To 9
            SpKaku(i) = Convert.ToInt32(Numx(i).Value)
        Next
        ReachCut = Convert.ToInt32(NUMEX.Value)
    End Sub

    Private Sub CmdInit_Click(sender As Object, e As EventArgs) Handles CmdInit.Click
        Dim i As Integer
        Dim msgrc As VB.MsgBoxResult
        If A_start.CltureFlg Then
            msgrc = MsgBox("Do you want to default settings?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Confirmation")
        Else
            msgrc = MsgBox("設定を初期値にしますか?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
        End If
        If msgrc <> VB.MsgBoxResult.Yes Then Exit Sub

        ' Weights 0–5 add up to 100 and weights 6–9 add up to 100, so KEISAN shows each default
        ' weight as its own percentage, for example 20 → 20.00%.
        SpKaku(0) = 20
        SpKaku(1) = 20
        SpKaku(2) = 20
        SpKaku(3) = 20
        SpKaku(4) = 10
        SpKaku(5) = 10
        SpKaku(6) = 25
        SpKaku(7) = 25
        SpKaku(8) = 25
        SpKaku(9) = 25
        For i = 0 To 9
            Numx(i).Value = CType(SpKaku(i), Decimal)
        Next
        NUMEX.Value = 17
        ReachCut = 17
        KEISAN()

    End Sub

    Private Sub S_sp7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Clture_hyo()

        Try
            Dim i As Int16
            Dim x(9), y(9) As String
            For i = 0 To 9
                ' This builds the control names NUM0…NUM9 and LB0…LB9. If a name is missing,
                ' Controls returns Nothing and the AddHandler below throws inside this Try.
                x(i) = "NUM" & i
                y(i) = "LB" & i
            Next
            For i = 0 To 9
                Numx(i) = CType(Controls(x(i)), NumericUpDown)
                Lbxx(i) = CType(Controls(y(i)), Label)
            Next
            For i = 0 To 9
                AddHandler Numx(i).Enter, AddressOf Numx_Enter
                AddHandler Numx(i).KeyDown, AddressOf Numx_KeyDown
                AddHandler Numx(i).Validating, AddressOf Numx_Validating
            Next

            Call KanReadA()
            Call DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub Clture_hyo()
        If A_start.CltureFlg Then
            Me.Text = "Operation - Reach allocation"
            LB01.Text = "1.After passing a hit, back up and hit (for a hit)"
            LB02.Text = "2.It is about to stop hitting, and then proceeds one drum (for a lose)."
            LB03.Text = "3.Stops after high-speed rotation in forward direction"
            LB04.Text = "4.Stops after high-speed rotation in the opposite direction"
            LB05.Text = "5.Stops after high-speed rotation in forward and reverse directions alternately"
            LB06.Text = "6.3 drums simultaneously rank up (for hits other than the last drum)"
            LB07.Text = "7.Slowly rotate the 1st and 2nd drums to match the 3rd drum (for a hit)"
            LB08.Text = "8.Reach cut below the specified hit number"
            LB09.Text = "Allocation of hit(%)"
            LB10.Text = "Allocation of lose(%)"
            CmdInit.Text = "Init"
            CmdUpd.Text = "Save"
        End If
    End Sub

    ''' <summary>
    ''' Weights 0–5 are normalised against their sum and weights 6–9 against theirs. For example,
    ''' with 40,20,20,20,10,10 the total is 120, so the first entry shows 33.33%. A group whose sum
    ''' is zero keeps 0 in pai and displays 0.00%.
    ''' </summary>
    Private Sub KEISAN()
        Dim i, tt1, tt2 As Integer
        Dim pai(9) As Single

        tt1 = SpKaku(0) + SpKaku(1) + SpKaku(2) + SpKaku(3) + SpKaku(4) + SpKaku(5)
        tt2 = SpKaku(6) + SpKaku(7) + SpKaku(8) + SpKaku(9)

        For i = 0 To 5
            If tt1 > 0 Then
                ' The / operator divides as Double, so the fraction is kept before the cast to
                ' Single.
                pai(i) = CType(100 * SpKaku(i) / tt1, Single)
            Else
                Exit For
            End If
        Next
        For i = 6 To 9
            If tt2 > 0 Then
                pai(i) = CType(100 * SpKaku(i) / tt2, Single)
            Else
                Exit For
            End If
        Next
        For i = 0 To 9
            Lbxx(i).Text = Format(pai(i), "##0.00") & "%"
            ' The computed shares are stored in SpKakuRL alongside the labels.
            SpKakuRL(i) = pai(i)
        Next
    End Sub

    Private Sub Numx_Enter(sender As Object, e As EventArgs)
        Dim l As Integer = CtrlArr.GetIndex(sender, Numx)
        prenum = Convert.ToInt32(Numx(l).Value)
    End Sub

    Private Sub Numx_KeyDown(sender As Object, e As KeyEventArgs)
        Dim l As Integer = CtrlArr.GetIndex(sender, Numx)
        ' Setting Handled stops the Down and Up keys from stepping the value and uses them to move
        ' focus instead. Enter or Down on the last spinner moves to NUMEX, and Up on the first
        ' does nothing.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.Handled = True
            If l < 9 Then
                Numx(l + 1).Focus()
            Else
                NUMEX.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            If l > 0 Then
                Numx(l - 1).Focus()
            End If
        Else
        End If
    End Sub

    Private Sub Numx_Validating(sender As Object, e As ComponentModel.CancelEventArgs)
        Dim l As Integer = CtrlArr.GetIndex(sender, Numx)
        ' Validating runs when focus leaves the spinner, so SpKaku and the percentages change with
        ' each edit, even if the form is never saved.
        SpKaku(l) = Convert.ToInt32(Numx(l).Value)
        KEISAN()
    End Sub

End Class
