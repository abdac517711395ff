''' <summary>
''' Shows up to eight rank rows, each with a count and a hit count in brackets, over a full-size
''' screen or over Sltmain. Load reads settings through A_kankyou and A_main, then GAM_SET sets row
''' visibility and places Piccsr4, and GAM_HYOX_1 lays out and fills the labels. Paint draws a green
''' separator line for each row. The form closes on Space, Escape or Enter, on a click on any row,
''' on a form click when mouse use is on, or when TM1 has ticked past 180.
''' </summary>
Public Class Ata_hyo
    ''' <summary>
    ''' Counts TM1 ticks, and the form closes once the count passes 180.
    ''' </summary>
    Dim LMTcnt As Long   'ｽﾀｰﾄﾘﾐｯﾄ ｶｳﾝﾀｰ
    Dim KakAtaSuu(16) As Integer
    ''' <summary>
    ''' GAM_W2 and GAM_H2 hold the size that every layout and drawing step scales from.
    ''' </summary>
    Dim AtariSuu, HazureSuu, GAM_H2, GAM_W2 As Integer
    '----------------------------------------------
    Dim LbCtl1(7) As String
    Dim LbCtl2(7) As String
    ''' <summary>
    ''' Holds the labels found by the names HYO0 to HYO7, with the index equal to the row number.
    ''' </summary>
    Dim Lbbx(7) As Label
    '----------------------------------------------

    Private Sub Ata_hyo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Ata_hyo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Space Then Me.Close()
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.KeyCode = Keys.Enter Then Me.Close()
    End Sub
    Private Sub Ata_hyo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim MAX1, MAX2, yoko1, tate1 As Long
        Dim koma As Long
        A_kankyou.KanReadG()
        If A_main.TopHyo = True Then TopMost = True
        '-----------大画面状態記録-----------
        If A_main.AtahyoFlg = True Then
            GAM_W2 = A_main.GAM_W
            GAM_H2 = A_main.GAM_H
            Me.Top = 0
            Me.Left = 0
        Else
            GAM_W2 = Sltmain.Width
            GAM_H2 = Sltmain.Height
            Me.Left = Sltmain.Left
            Me.Top = Sltmain.Top
        End If

        Me.Height = GAM_H2
        Me.Width = GAM_W2

        ' Lets the form's KeyDown see keys before any child control does.
        Me.KeyPreview = True

        '----------リサイズここから---------------
        Dim I As Integer
        For I = 0 To 7
            LbCtl1(I) = "HYO" & CStr(I)
        Next I
        For I = 0 To 7
            Lbbx(I) = Me.Controls.Item(LbCtl1(I))
        Next I
        '----------------------------------------
        Dim m As Integer
        For m = 0 To 7
            ' Every row label gets the same handler, so a click on any row closes the form.
            AddHandler Lbbx(m).MouseDown, New MouseEventHandler(AddressOf Lbbx_MouseDown)
        Next m
        For I = 0 To 7
            Lbbx(I).Parent = Me 'コントロールをpnl上から移動=外れる
        Next I
        '-----------------------------------------------------
        A_main.KanriRead()
        Call A_kankyou.KanRead1()
        A_kankyou.KanRead3()
        Call A_main.RndSetRead()
        Call A_main.UsrRndRead()
        GAM_SET()
        ' Hides rows from Drm_suu up; with Drm_suu at 8 or more nothing is hidden.
        For m = A_main.Drm_suu To 7

            Lbbx(m).Visible = False
        Next m
        Call GAM_HYOX_1()

        TM1.Enabled = True

        ' With stop use on, LB1 is hidden; otherwise the tick counter starts again from zero.
        If A_main.ストップ使用 = True Then
            LB1.Visible = False
        Else
            LMTcnt = 0
        End If
    End Sub
    Private Sub Lbbx_MouseDown(ByVal sender As Object, _
                    ByVal e As System.EventArgs)
        Dim Index As Integer = A_uty.CtrlArr.GetIndex(sender, Lbbx)
        '------------------------------
        Me.Close()
    End Sub
    Private Sub GAM_HYOX_1()
        Dim I As Integer
        Dim H As Single
        Dim posy, posx As Single
        Dim PosY1, PosX2 As Single
        Dim GH, GW As Long
        Dim FntAta, FntKak As String

        GH = GAM_H2
        GW = GAM_W2

        For I = 0 To 7
            ' Rows are one tenth of the height each, starting at 1.5 tenths. With GH=600, row 0
            ' spans 90 to 150 and row 7 spans 510 to 570. Each label sits at 3/20 of the width and
            ' is 7/20 wide.
            Lbbx(I).Top = (I + 1.5) * GH / 10
            Lbbx(I).Left = 3 * GW / 20
            Lbbx(I).Height = GH / 10
            Lbbx(I).Width = 7 * GW / 20
            ' The font size is GH/18 points, about 33.3 for GH=600, and keeps the name and style
            ' of label 0.
            H = GH / 18
            Lbbx(I).Font = New Font(Lbbx(0).Font.Name, H, Lbbx(0).Font.Style)
            ' CltureFlg False gives Japanese rank labels, and True gives English ordinals.
            Select Case A_start.CltureFlg
                Case False
                    Select Case I
                        Case 0
                            FntKak = "１等"
                        Case 1
                            FntKak = "２等"
                        Case 2
                            FntKak = "３等"
                        Case 3
                            FntKak = "４等"
                        Case 4
                            FntKak = "５等"
                        Case 5
                            FntKak = "６等"
                        Case 6
                            FntKak = "７等"
                        Case 7
                            FntKak = "８等"
                        Case Else
                            FntKak = "**　"
                    End Select
                Case True
                    Select Case I
                        Case 0
                            FntKak = "１st"
                        Case 1
                            FntKak = "２nd"
                        Case 2
                            FntKak = "３rd"
                        Case 3
                            FntKak = "４th"
                        Case 4
                            FntKak = "５th"
                        Case 5
                            FntKak = "６th"
                        Case 6
                            FntKak = "７th"
                        Case 7
                            FntKak = "８th"
                        Case Else
                            FntKak = "**  "
                    End Select
            End Select
            Dim Honata As String


            Dim FntHon As String = CStr(A_main.HONSUU(I)) & "(" & CStr(A_main.ATASUU(I)) & ")"
            ' The count text, such as "25(3)", goes to A_string.Right with 13 leading spaces and a
            ' length of 12, and the result follows the rank label and a fixed run of spaces.
            Dim RT2 As String = A_string.Right("             " & FntHon, 12)
            Lbbx(I).Text = FntKak & "　             " & RT2

        Next I
    End Sub
    Private Sub GAM_SET()
        Me.Height = GAM_H2
        Me.Width = GAM_W2
        Dim cpy As Long = 0
        Dim koma As Double
        Dim fontk As Single
        Dim MAX1, MAX2, yoko1, tate1 As Long
        Dim I As Integer

        ' Clears KakAtaSuu entries 1 to 8 and AtariSuu before the rows are set up.
        For I = 1 To 8
            KakAtaSuu(I) = 0
        Next I
        AtariSuu = 0
        fontk = Lbbx(0).Font.Size
        For I = 0 To A_main.Drm_suu - 1
            Lbbx(I).Visible = True
        Next I
        For I = A_main.Drm_suu To 7
            Lbbx(I).Visible = False
        Next I
        Lbbx(0).ForeColor = Color.White
        ' In the end rows 0 to Drm_suu-1 are visible in white, and the rest are hidden.
        For I = 0 To A_main.Drm_suu - 1
            Lbbx(I).Visible = True
            Lbbx(I).ForeColor = Color.White
        Next I
        If A_main.Drm_suu < 8 Then
            For I = A_main.Drm_suu To 7
                Lbbx(I).Visible = False
            Next I
        End If

        ' The height-to-width ratio picks Piccsr4's height: below 0.7 it is H/10, from 0.7 up to
        ' 0.775 it is H/9, and from 0.775 it is H/8. For 800x600 the ratio is 0.75, so MAX2 =
        ' 600/9 ≈ 67.
        koma = GAM_H2 / GAM_W2

        If koma < 0.7 Then
            MAX2 = GAM_H2 / (2 * (10 / 2))
        End If

        If 0.7 <= koma And koma < 0.775 Then
            MAX2 = GAM_H2 / 9
        End If
        If 0.775 <= koma Then
            MAX2 = GAM_H2 / (1 + 7)
        End If

        ' Puts Piccsr4 H/36 above the bottom edge; for 600 high that is 600-16.7-67 ≈ 516. It
        ' spans 22/24 of the width, starting at 1/24.
        tate1 = GAM_H2 - (GAM_H2 / 36) - MAX2
        Piccsr4.Left = GAM_W2 / 24
        Piccsr4.Top = tate1
        Piccsr4.Height = MAX2
        Piccsr4.Width = 22 * GAM_W2 / 24

    End Sub

    Private Sub TM1_Tick(sender As Object, e As EventArgs) Handles TM1.Tick
        '----------------------------------------------------------
        'STARTﾗﾝﾌﾟのﾘﾐｯﾄﾀｲﾏｰの代わり
        LMTcnt = LMTcnt + 1
        ' The form closes on the 181st tick, and the timer is stopped first so it cannot fire
        ' again.
        If LMTcnt > 180 Then
            TM1.Enabled = False
            Me.Close()
        End If
    End Sub

   
    Private Sub Ata_hyo_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Clicks on the form background only close it when mouse use is on, while label clicks
        ' always close it.
        If A_main.マウス使用 = True Then
            Me.Close()
        End If
    End Sub

    Private Sub Ata_hyo_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim pp As Pen = New Pen(Color.DarkGreen)
        Dim I As Int16
        Dim FntPXA, FntPXD, FntPY, FntPY1, FntPXA1, FntPXD1 As Integer

        If A_main.Drm_suu <= 8 Then
            FntPXA1 = 3 * GAM_W2 / 20
            FntPXD1 = 17 * GAM_W2 / 20

            For I = 0 To A_main.Drm_suu - 1
                ' Each line sits 10 pixels above its row's label top; for H=600, row 0 gives
                ' 60+30-10 = 80, against a top of 90.
                FntPY = GAM_H2 / 10 + (I + 0.5) * GAM_H2 / 10 - 10
                e.Graphics.DrawLine(pp, FntPXA1, FntPY, FntPXD1, FntPY)
            Next I
        Else
            ' With more than eight rows, lines split into two columns: rows 8 and up go in the
            ' right half, and each line is 20 pixels up.
            FntPXA = GAM_W2 / 40
            FntPXD = 19 * GAM_W2 / 40
            FntPXA1 = 21 * GAM_W2 / 40
            FntPXD1 = 39 * GAM_W2 / 40

            For I = 0 To A_main.Drm_suu - 1
                If I < 8 Then
                    FntPY = GAM_H2 / 10 + (I + 0.5) * GAM_H2 / 10 - 20
                    e.Graphics.DrawLine(pp, FntPXA, FntPY, FntPXD, FntPY)
                Else

                    FntPY1 = GAM_H2 / 10 + (I - 8 + 0.5) * GAM_H2 / 10 - 20
                    e.Graphics.DrawLine(pp, FntPXA1, FntPY1, FntPXD1, FntPY1)

                End If
            Next I
        End If

        ' A new pen is made on every paint, so it is disposed here.
        pp.Dispose()
    End Sub
End Class
