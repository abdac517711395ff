' Edits the drum rotation settings: rotation intervals, top speeds per drum, acceleration,
' deceleration and the interval between actions. On load, the shared globals are read through
' KanReadH and copied into the NUN controls, and the labels are switched to English when CltureFlg
' is set. Every button first copies the controls back into the globals with Up_Data and stores
' them with KanSetH. Then it either closes the form or opens SltDrmSp in a test mode chosen by
' DrmTstMode. Each top-speed box shows the dots moved per step, 10*DRM_H divided by the speed, and
' rejects speeds whose step would exceed half the drum height.
Option Explicit On

Imports System.ComponentModel

Public Class S_spa

    Private Sub S_spa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '   初期処理
        Clture_hyo()
        '   データロード
        Try
            ' The dot labels are blanked first, so a failure in loading leaves them empty rather
            ' than showing designer text.
            LB4.Text = ""
            LB5.Text = ""
            LB6.Text = ""
            '環境設定読込み
            KanReadH()
            Dl_Data()
            Gam_H()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    ''' <summary>
    ''' Only the English case is handled here, so the Japanese captions come from the designer.
    ''' </summary>
    Private Sub Clture_hyo()
        If CltureFlg = True Then
            Me.Text = "Drum rotation speed"
            LB01.Text = "Rotational interval"
            LB02.Text = "Left/Middle/Right"
            LB03.Text = "Middle/Right"
            LB04.Text = "Right"
            LB05.Text = "Acceleration/Deceleration"
            LB06.Text = "Acceleration"
            LB07.Text = "Deceleration"
            LB12.Text = "At 3-drum rotation"
            LB13.Text = "At 2-drum rotation"
            LB14.Text = "At 1-drum rotation"
            LB11.Text = "The smaller the size, the faster."
            LB21.Text = "Top speed"
            LB22.Text = "Left drum"
            LB23.Text = "Middle drum"
            LB24.Text = "Right Drum"
            LB25.Text = "Inter-operation interval"
            LB26.Text = "Number of actions"
            CmdA.Text = "Auto"
            CmdTst.Text = "Test2"
            CmdTst2.Text = "Test1"
            CmdS.Text = "Init"
            CmdUpd.Text = "Save"
        End If
    End Sub
    ''' <summary>
    ''' Shows the smallest allowed top speed, DD1, and the step size it gives, DD2. With DRM_H =
    ''' 100, the limit is Int(50.5) = 50, DD1 = Int(1000/50) = 20 and DD2 = Int(1000/20) = 50.
    ''' </summary>
    Private Sub Gam_H()
        Dim DD1 As Long
        Dim DD2 As Long
        DD1 = Int(10 * DRM_H / Int((0.5 + DRM_H / 2)))
        DD2 = Int(10 * DRM_H / DD1)
        If CltureFlg = True Then
            LB3.Text = "More than " & DD1 & " MAX " & DD2 & "DOT"
        Else
            LB3.Text = DD1 & "以上   MAX " & DD2 & "DOT"
        End If
    End Sub
    Private Sub Dl_Data()
        NUN1.Text = 回転間隔1
        NUN2.Text = 回転間隔2
        NUN3.Text = 回転間隔3
        NUN4.Text = 最高速度1
        NUN5.Text = 最高速度2
        NUN6.Text = 最高速度3
        NUN7.Text = 加速度
        NUN8.Text = 減速度
        NUN9.Text = 動作間隔
        ' The "###" format rounds to whole dots. With DRM_H = 100 and a top speed of 41, 1000/41 =
        ' 24.39 shows as "24 DOT".
        LB4.Text = Format(10 * DRM_H / 最高速度1, "###") & " DOT"
        LB5.Text = Format(10 * DRM_H / 最高速度2, "###") & " DOT"
        LB6.Text = Format(10 * DRM_H / 最高速度3, "###") & " DOT"
    End Sub
    ''' <summary>
    ''' Each Text value is converted implicitly when it is assigned to a global, so non-numeric text
    ''' raises an error here.
    ''' </summary>
    Private Sub Up_Data()
        回転間隔1 = NUN1.Text
        回転間隔2 = NUN2.Text
        回転間隔3 = NUN3.Text
        最高速度1 = NUN4.Text
        最高速度2 = NUN5.Text
        最高速度3 = NUN6.Text
        加速度 = NUN7.Text
        減速度 = NUN8.Text
        動作間隔 = NUN9.Text
    End Sub
    ''' <summary>
    ''' Fills both the globals and the controls with fixed defaults but does not store them. They
    ''' are only stored when Save or a test button runs KanSetH.
    ''' </summary>
    Private Sub CmdS_Click(sender As Object, e As EventArgs) Handles CmdS.Click
        Dim iFlg As Long
        最高速度1 = 41
        最高速度2 = 47
        最高速度3 = 53
        回転間隔1 = 13
        回転間隔2 = 14
        回転間隔3 = 16
        加速度 = 2
        減速度 = 1
        NUN1.Text = 13
        NUN2.Text = 14
        NUN3.Text = 16
        NUN4.Text = 41
        NUN5.Text = 47
        NUN6.Text = 53
        NUN7.Text = 2
        NUN8.Text = 1
        NUN9.Text = 30
        Dim M1 As String
        Dim M2 As String

        If CltureFlg = True Then
            M1 = "The default values are those assumed for a standard Windows 10/11 PC."
            M2 = "It is recommended to adjust the settings arbitrarily after the automatic setting."
            iFlg = MsgBox(M1 & vbCrLf & M2, MsgBoxStyle.Information, "Confirm")
        Else
            M1 = "初期値は標準的なWindwos10/11のPCで想定される値です。"
            M2 = "自動設定後に任意に調整されることをお勧めします。"
            iFlg = MsgBox(M1 & vbCrLf & M2, MsgBoxStyle.Information, "確認")
        End If
    End Sub

    ''' <summary>
    ''' Stores the current edits before opening the dialog, so the dialog works with what is on
    ''' screen. Mode 1 is the Auto button.
    ''' </summary>
    Private Sub CmdA_Click(sender As Object, e As EventArgs) Handles CmdA.Click
        Up_Data()
        '環境設定登録
        KanSetH()
        DrmTstMode = 1
        SltDrmSp.ShowDialog()
    End Sub

    ''' <summary>
    ''' The button captioned Test2 uses mode 3.
    ''' </summary>
    Private Sub CmdTst_Click(sender As Object, e As EventArgs) Handles CmdTst.Click
        Up_Data()
        '環境設定登録
        KanSetH()
        DrmTstMode = 3
        SltDrmSp.ShowDialog()
    End Sub

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        ' Any error from Up_Data or KanSetH jumps to Arr. That shows an error message and still
        ' closes the form.
        On Error GoTo Arr
        Dim iFlg As Long
        Dim result As MsgBoxResult
        If CltureFlg = True Then
            result = MsgBox("Do you want to save your settings?", MsgBoxStyle.Exclamation Or vbYesNo, "Confirm")
        Else
            result = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or vbYesNo, "確認")
        End If
        ' Answering No leaves the form open with nothing stored.
        If result <> vbYes Then Exit Sub

        Up_Data()
        '環境設定登録
        KanSetH()
        If CltureFlg = True Then
            iFlg = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
        Else
            iFlg = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        End If
        Me.Close()
        ' Without this exit, a successful save would fall through into the error branch.
        Exit Sub
Arr:
        If CltureFlg = True Then
            iFlg = MsgBox("Incorrect data. ", MsgBoxStyle.Exclamation, "Error")
        Else
            iFlg = MsgBox("データが不正です。(登録)", MsgBoxStyle.Exclamation, "Error")
        End If
        Me.Close()
    End Sub

    Private Sub NUN4_Validating(sender As Object, e As CancelEventArgs) Handles NUN4.Validating
        Dim iFlg As Long
        ' The step is 10*DRM_H divided by the value, and it may not exceed half the drum height,
        ' rounded. With DRM_H = 100, a value of 19 gives 52.6 > 50 and is refused, while 20 gives
        ' exactly 50 and is accepted.
        If 10 * DRM_H / NUN4.Value > Int((0.5 + DRM_H / 2)) Then
            If CltureFlg = True Then
                iFlg = MsgBox("Limit exceeded.", MsgBoxStyle.Information, "Limit")
            Else
                iFlg = MsgBox("制限を超えています。", MsgBoxStyle.Information, "制限")
            End If
            ' Cancelling keeps the focus in this box until the value is within the limit.
            e.Cancel = True
        End If
    End Sub
    Private Sub NUN4_ValueChanged(sender As Object, e As EventArgs) Handles NUN4.ValueChanged
        ' Refreshes the dot display on each change, before validation runs.
        LB4.Text = Format(10 * DRM_H / NUN4.Value, "###") & " DOT"
    End Sub

    Private Sub NUN5_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles NUN5.Validating
        Dim iFlg As Long
        If 10 * DRM_H / NUN5.Value > Int((0.5 + DRM_H / 2)) Then
            If CltureFlg = True Then
                iFlg = MsgBox("Limit exceeded.", MsgBoxStyle.Information, "Limit")
            Else
                iFlg = MsgBox("制限を超えています。", MsgBoxStyle.Information, "制限")
            End If
            e.Cancel = True
        End If
    End Sub
    Private Sub NUN5_ValueChanged(sender As Object, e As EventArgs) Handles NUN5.ValueChanged
        LB5.Text = Format(10 * DRM_H / NUN5.Value, "###") & " DOT"
    End Sub

    Private Sub NUN6_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles NUN6.Validating
        Dim iFlg As Long
        If 10 * DRM_H / NUN6.Value > Int((0.5 + DRM_H / 2)) Then
            If CltureFlg = True Then
                iFlg = MsgBox("Limit exceeded.", MsgBoxStyle.Information, "Limit")
            Else
                iFlg = MsgBox("制限を超えています。", MsgBoxStyle.Information, "制限")
            End If
            e.Cancel = True
        End If
    End Sub
    Private Sub NUN6_ValueChanged(sender As Object, e As EventArgs) Handles NUN6.ValueChanged
        LB6.Text = Format(10 * DRM_H / NUN6.Value, "###") & " DOT"
    End Sub

    ''' <summary>
    ''' The button captioned Test1 uses mode 2.
    ''' </summary>
    Private Sub CmdTst2_Click(sender As Object, e As EventArgs) Handles CmdTst2.Click
        Up_Data()
        '環境設定登録
        KanSetH()
        DrmTstMode = 2
        SltDrmSp.ShowDialog()
    End Sub

End Class
