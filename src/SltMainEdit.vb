' Lets the user move and resize the drum window on a background picture with the mouse. On load,
' the Kan* reads run, then the form and PIC1 are sized to GAM_W by GAM_H. PicBack holds three drum
' picture boxes side by side, each filled from drmwork.bmp, and each drum is scrolled to a random
' symbol offset. While the button is up, mouse moves over PIC1 classify the pointer against
' PicBack's bounds into SZFLG. A press starts a drag that hides PicBack, Paint draws a red
' preview, and release applies the new bounds and rebuilds the frame. SZFLG, x1/y1/w1/h1 and the
' press position are shared by the mouse handlers, Paint and wakuRect.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Public Class SltMainEdit
    Dim paths As New List(Of GraphicsPath)
    Dim msStartP As Point
    Dim mouseDownPosition As Point
    Dim mouseDragPosition As Point
    Dim isMouseDown As Boolean
    Dim selectPen As Pen
    Dim DrPen As Pen
    Dim MainPen As Pen

    ''' <summary>
    ''' Snapshot of PicBack's bounds, taken on each mouse move while the button is up; during a drag
    ''' they stay fixed and act as the anchor for the preview and the final bounds.
    ''' </summary>
    Dim x1 As Integer
    Dim y1 As Integer
    Dim w1 As Integer
    Dim h1 As Integer

    ''' <summary>
    ''' Pointer zone from CSSet: 0 none, 1 top-left, 2 top-right, 3 bottom-left, 4 bottom-right
    ''' corner, 5 interior (move); it picks the branch in wakuRect, XYSabun and PIC1_MouseUp.
    ''' </summary>
    Dim SZFLG As Integer
    Dim wakuPosition As Point

    Dim MoveFlg As Boolean
    Dim SizeFLg As Boolean

    Dim TyuNum As Long
    Dim REACH_STP As Boolean
    Dim SD1, SD2, SD3 As Integer
    Dim SX1, SX2, SX3 As Integer
    Dim SDnum As Integer
    Dim SDD1, SDD2, SDD3 As Integer
    Dim WaitDM As Double


    Dim NTop1 As Long
    Dim NTop2 As Long
    Dim NTop3 As Long
    Dim NTopAdd1 As Single
    Dim NTopAdd2 As Single
    Dim NTopAdd3 As Single

    Dim HeGK As Long
    Dim HeSig As Single
    Dim NextDrmMovCnt As Integer

    Dim TopSH As Integer
    Dim TopINC As Single
    Dim TopDEC As Single

    ''' <summary>
    ''' Indexed 1 to Drm_suu with index 0 unused, so a Drm_suu above 16 overflows these arrays in
    ''' GamenSet_BOX.
    ''' </summary>
    Dim Vdat(16) As Long
    Dim Hdat(16) As Long

    Dim DrmActLevel As Integer

    Dim StopPT As Integer
    Dim RealSD As Integer
    Dim DummySD As Integer
    Dim FcEnd As Boolean

    Dim PreSD1 As Integer
    Dim PreSD2 As Integer
    Dim PreSD3 As Integer
    Dim HonEnd As Boolean
    Dim WakuCnt As Integer

    Dim WakuFLG As Integer
    Dim SndWait As Integer
    Dim DrmForw As Integer
    ''' <summary>
    ''' wkx1/wky1 are the frame's top-left corner and wkx2/wky2 its width and height, as passed to
    ''' DrawRectangle in PIC1_Paint.
    ''' </summary>
    Dim wkx1 As Single
    Dim wkx2 As Single
    Dim wky1 As Single
    Dim wky2 As Single
    Dim PtFlg As Int16

    Const PI3 = 3.141592

    Private Sub SltMainDisp_FormClosed(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' An empty rectangle releases any cursor confinement, so the pointer is free once the form
        ' has closed.
        Cursor.Clip = New Rectangle(0, 0, 0, 0)
        Dispose()
    End Sub

    Private Sub SltMainDisp_FormClosing(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' Images are detached from the drum boxes and each box is refreshed so it repaints empty
        ' before the form goes away.
        DRMG(0).Image = Nothing
        DRMG(1).Image = Nothing
        DRMG(2).Image = Nothing

        DRMG(0).Refresh()
        DRMG(1).Refresh()
        DRMG(2).Refresh()

    End Sub

    ''' <summary>
    ''' Recurses depth-first and hooks AllControl_MouseDown on every descendant; ctrl itself is
    ''' never hooked, only its children at each level.
    ''' </summary>
    Private Sub SetAll_MouseDown(ByVal ctrl As Control)
        If ctrl.HasChildren = True Then
            For Each c As Control In ctrl.Controls
                SetAll_MouseDown(c)
                AddHandler c.MouseDown, AddressOf AllControl_MouseDown

            Next
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name; the branches for the drum boxes and LB1 contain no
    ''' statements.
    ''' </summary>
    Sub AllControl_MouseDown(ByVal sender As Object, _
                             ByVal e As MouseEventArgs)
        Dim ControlName As String

        ControlName = CType(sender, Control).Name


        Select Case ControlName
            Case "Drmg0", "Drmg1", "Drmg2"


            Case "LB1"
        End Select

    End Sub

    Private Sub Data_Init()


    End Sub

    Private Sub DRMG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim index As Integer = CtrlArr.GetIndex(sender, DRMG)


    End Sub

    Private Sub GAMEN_SET_MAIN()


        Dim X As Integer
        Dim BAIRITU As Double

        Dim DrmXDiv As Integer
        Dim Step1 As Single
        Dim Step2 As Single
        Dim SepRet As Integer

        Call GamenHWChek()
        Me.Height = GAM_H
        Me.Width = GAM_W
        Me.Top = 0
        Me.Left = 0
        PIC1.Left = 0
        PIC1.Top = 0
        PIC1.Width = GAM_W
        PIC1.Height = GAM_H


        ' Height-to-width ratio of the screen area, e.g. 768 / 1024 = 0.75, which selects the
        ' branches below.
        BAIRITU = GAM_H / GAM_W

        ' Three drum widths plus one pixel across and one and a half symbol heights tall, e.g.
        ' DRM_W = DRM_H = 200 gives 601 by 300.
        PicBack.Width = DRM_W * 3 + 1
        PicBack.Height = (DRM_H + (DRM_H / 2))

        Step1 = (GAM_H - PicBack.Height) / 2

        ' With FormSizeA off, the stored placement is used, Top from DrmPlaceX and Left from
        ' DrmPlaceY; otherwise PicBack is centred.
        If Not FormSizeA Then
            PicBack.Top = DrmPlaceX
            PicBack.Left = DrmPlaceY
        Else
            PicBack.Top = Step1
            PicBack.Left = CInt(((GAM_W) - (DRM_W * 3)) / 2)
        End If

        If BAIRITU < 0.7 Then
            Step1 = (GAM_H / 10) * 7 / 10
            DrmXDiv = Int(((BAIRITU / 0.75) * ((GAM_W * 30) / 32)) / 3)
        Else
            DrmXDiv = Int(((GAM_W * 30) / 32) / 3)
        End If

        If ((BAIRITU >= 0.7) And (BAIRITU < 0.775)) Then Step1 = (GAM_H / 9) * 7 / 10
        If BAIRITU >= 0.775 Then Step1 = (GAM_H / 8) * 7 / 10

        SepRet = CInt(((GAM_H) - ((DrmXDiv) + (DrmXDiv / 2))) / 2)

        ' Rounds WakuW down to an even value so X is exactly half of it, e.g. 5 becomes X = 2 and
        ' WakuW = 4.
        X = Int(WakuW / 2)
        WakuW = 2 * X

        ' The outline sits X outside PicBack on every side, so a pen WakuW wide centred on it has
        ' its inner edge on PicBack's border and does not cover the drums.
        wkx1 = PicBack.Left - X
        wky1 = PicBack.Top - X
        wkx2 = PicBack.Width + WakuW
        wky2 = PicBack.Height + WakuW


        ' At level 0 only, the background is loaded into PIC1 and centred without scaling.
        If GamTrsLv = 0 Then
            PIC1.SizeMode = PictureBoxSizeMode.CenterImage
            PIC1.Image = LoadCopy(BackGamFNM)

        End If


        Dim StepX As Single


    End Sub

    Dim DRMG(2) As PictureBox

    Private Sub GamenSet_BOX()

        Dim DrmNum As Int16

        For DrmNum = 0 To 2

            ' Each strip holds Drm_suu + 2 symbol rows, e.g. 5 symbols at 100 px give 700 px.
            DRMG(DrmNum).Height = DRM_H * (Drm_suu + 2)
            DRMG(DrmNum).Width = DRM_W
            DRMG(DrmNum).BackgroundImageLayout = ImageLayout.Stretch

        Next


        ' Each drum gets its own Bitmap copy, so the copies stay valid after SrcImg is disposed
        ' and the stream is closed in Finally; a missing file throws before Try and reaches Load's
        ' Catch.
        Dim bmpImg As FileStream
        bmpImg = New FileStream(SllotDataFolder & "\drmwork.bmp", FileMode.Open)

        Try
            Using SrcImg As Image = Image.FromStream(bmpImg)
                DRMG(0).Image = New Bitmap(SrcImg)
                DRMG(1).Image = New Bitmap(SrcImg)
                DRMG(2).Image = New Bitmap(SrcImg)
            End Using
        Finally
            bmpImg.Close()
        End Try

        DRMG(0).Top = 0
        DRMG(1).Top = 0
        DRMG(2).Top = 0

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = DRM_W * 2

        DRMG(0).Width = DRM_W
        DRMG(1).Width = DRM_W
        DRMG(2).Width = DRM_W

        ' HeGK is one full cycle of symbols and HeSig one symbol. TopINC and TopDEC are 1/200 and
        ' 1/500 of a symbol, truncated and raised to at least 1, e.g. DRM_H = 300 gives 1 and 1,
        ' and 1000 gives 5 and 2.
        HeGK = DRM_H * Drm_suu
        HeSig = DRM_H
        TopINC = Int(HeSig / 200)
        TopDEC = Int(HeSig / 500)
        If TopINC = 0 Then TopINC = 1
        If TopDEC = 0 Then TopDEC = 1


        ' Vdat(k) for k = 2..Drm_suu is minus (k - 1) symbol heights plus a quarter symbol; with
        ' DRM_H = 100 and Drm_suu = 5 this gives -75, -175, -275, -375.
        For DrmNum = 1 To Drm_suu - 1
            Vdat(DrmNum + 1) = ((DRM_H * -1) * DrmNum) + (DRM_H / 4)
        Next DrmNum

        ' Vdat(1) takes the offset one step beyond Vdat(Drm_suu), here -475.
        Vdat(1) = ((DRM_H * -1) * Drm_suu) + (DRM_H / 4)

        ' Hdat(k) is minus (k - 1) symbol heights with no quarter offset: 0, -100, -200, and so
        ' on.
        For DrmNum = 1 To Drm_suu
            Hdat(DrmNum) = (DRM_H * -1) * (DrmNum - 1)
        Next DrmNum

    End Sub

    Private Sub ImgSetInit()


        ' Any failure here, such as an index outside Vdat, shows a message in English or Japanese
        ' according to CltureFlg and ends the whole application through End.
        On Error GoTo E000
        Dim RndC1 As Integer
        Dim RndC2 As Integer
        Dim RndC3 As Integer

        Randomize()
        ' Rnd is at least 0 and below 1, so each index falls in 1..Drm_suu, chosen independently
        ' per drum.
        RndC1 = Int((Drm_suu * Rnd()) + 1)
        RndC2 = Int((Drm_suu * Rnd()) + 1)
        RndC3 = Int((Drm_suu * Rnd()) + 1)


        NTop1 = Vdat(RndC1)
        NTop2 = Vdat(RndC2)
        NTop3 = Vdat(RndC3)

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = DRM_W * 2

        DRMG(0).Top = NTop1
        DRMG(1).Top = NTop2
        DRMG(2).Top = NTop3


        Exit Sub
E000:
        If CltureFlg Then
            MsgBox("Drum data is abnormal." & vbNewLine & "Re-register the drum data.", MsgBoxStyle.Exclamation, "ERROR")
        Else
            MsgBox("ドラムデータ異常です。" & vbNewLine & "ドラムデータを再登録してください。", MsgBoxStyle.Exclamation, "ERROR")
        End If
        End
    End Sub

    Private Sub SltMainEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


        ' KeyPreview, set in Load, lets Escape close the form even when a child control has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If


    End Sub

    Private Sub SltMainEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        KeyPreview = True

        PtFlg = 0

        SetAll_MouseDown(Me)
        Me.DoubleBuffered = True

        Dim n As Integer
        Dim SerchName As String
        Dim Ret As Long
        Ret = ShowCursor(Not False)
        Ret = ShowCursor(Not True)

        Try
            ' The drums are looked up by name in the form's own Controls collection before being
            ' reparented below; a missing name yields Nothing, and the AddHandler that follows
            ' throws into the Catch.
            For n = 0 To 2

                SerchName = "Drmg" & n
                DRMG(n) = CType(Controls(SerchName), PictureBox)

            Next

            For n = 0 To 2

                AddHandler DRMG(n).MouseClick, AddressOf DRMG_MouseClick

            Next

            ' Drum coordinates become relative to PicBack and PicBack's to PIC1, so moving PicBack
            ' carries the drums with it and clips them to its bounds.
            Drmg0.Parent = PicBack
            Drmg1.Parent = PicBack
            Drmg2.Parent = PicBack
            PicBack.Parent = PIC1
            FcEnd = False
            HonEnd = False

            Data_Init()

            Call KanriRead()

            Call KanRead1()
            Call KanRead3()
            Call KanRead5()
            Call KanRead7()
            Call KanRead9()
            Call KanReadA()
            Call KanReadB()
            Call KanReadG()
            Call KanReadH()

            ' Unless DrmSizeA is set, the drums are forced square at DrmSizeValue before any
            ' layout uses DRM_W and DRM_H.
            If Not DrmSizeA Then
                DRM_W = DrmSizeValue
                DRM_H = DrmSizeValue
            End If

            If TopHyo = True Then
                Me.TopMost = True
            End If
            Dim Fbyte As Long

            ' FileLen throws if drmwork.bmp is missing, which stops the load before any layout.
            Fbyte = FileLen(SllotDataFolder & "\drmwork.bmp")

            ' GamenSet_BOX fills Vdat, which ImgSetInit then reads, so this order is required.
            Call GAMEN_SET_MAIN()
            Call GamenSet_BOX()
            Call ImgSetInit()

        Catch ex As Exception

            ' Any exception in the sequence is reported, and the form stays open with whatever
            ' layout was already done.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")

        End Try


    End Sub

    ''' <summary>
    ''' Tests the pointer against rectangle (XB5, YB5, W5, H5) with tolerance Sb5. The quadrant is
    ''' picked relative to the centre, and its number is returned with a diagonal cursor only if the
    ''' pointer lies within Sb5 of that corner on both axes. A point strictly inside the rectangle
    ''' inset by Sb5 overrides this with 5. Example: rect 100, 50, 300, 150 with Sb5 = 5 gives 1 for
    ''' (103, 52), 5 for (200, 100) and 0 for (250, 52) on the top edge.
    ''' </summary>
    Private Function CSSet(ByVal X5 As Integer, _
                                    ByVal Y5 As Integer, _
                                    ByVal XB5 As Integer, _
                                    ByVal YB5 As Integer, _
                                    ByVal Sb5 As Integer, _
                                    ByVal W5 As Integer, _
                                    ByVal H5 As Integer) As Integer

        Dim XNH As Boolean
        Dim YHH As Boolean
        Dim XY As Integer
        Dim SIZERet As Integer

        Dim Dx1 As Integer
        Dim Dy1 As Integer
        Dim Dx2 As Integer
        Dim Dy2 As Integer

        Dim Dx5 As Integer
        Dim Dy5 As Integer
        Dim Dx6 As Integer
        Dim Dy6 As Integer


        If X5 < (XB5 + (W5 / 2)) Then XNH = True Else XNH = False
        If Y5 < (YB5 + (H5 / 2)) Then YHH = True Else YHH = False

        XY = 0
        If XNH And YHH Then XY = 1
        If Not XNH And YHH Then XY = 2
        If XNH And Not YHH Then XY = 3
        If Not XNH And Not YHH Then XY = 4

        Dx1 = Math.Abs(XB5 - X5)
        Dy1 = Math.Abs(YB5 - Y5)

        Dx2 = Math.Abs((XB5 + W5) - X5)
        Dy2 = Dy1

        Dx5 = Math.Abs((XB5) - X5)
        Dy5 = Math.Abs((YB5 + H5) - Y5)

        Dx6 = Math.Abs((XB5 + W5) - X5)
        Dy6 = Math.Abs((YB5 + H5) - Y5)

        SIZERet = 0

        Select Case XY
            Case 1
                If Dx1 <= Sb5 And Dy1 <= Sb5 Then
                    Cursor = Cursors.SizeNWSE
                    SIZERet = XY
                Else
                    Cursor = Cursors.Arrow
                End If
            Case 2
                If Dx2 <= Sb5 And Dy2 <= Sb5 Then
                    Cursor = Cursors.SizeNESW
                    SIZERet = XY
                Else
                    Cursor = Cursors.Arrow
                End If

            Case 3
                If Dx5 <= Sb5 And Dy5 <= Sb5 Then
                    Cursor = Cursors.SizeNESW
                    SIZERet = XY
                Else
                    Cursor = Cursors.Arrow
                End If

            Case 4
                If Dx6 <= Sb5 And Dy6 <= Sb5 Then
                    Cursor = Cursors.SizeNWSE
                    SIZERet = XY
                Else
                    Cursor = Cursors.Arrow
                End If

        End Select


        If XB5 + Sb5 < X5 And X5 < XB5 + W5 - Sb5 Then
            If YB5 + Sb5 < Y5 And Y5 < YB5 + H5 - Sb5 Then
                XY = 5
                SIZERet = 5
            End If
        End If

        ' Diagnostic values for the label.
        LB1.Text = Dx2 & " " & Dy2 & " " & XY & " " & SIZERet & " " & msStartP.X & " " & msStartP.Y

        Return SIZERet

    End Function

    ''' <summary>
    ''' Builds the preview from the drag point, holding the corner opposite the dragged one at the
    ''' x1/y1 snapshot plus w5/h5; case 5 shifts the whole rectangle by the drag distance, and any
    ''' other SZFLG yields an empty rectangle. Example: x1 = 100, y1 = 50, w5 = 300, h5 = 150, case
    ''' 4 to (450, 230) gives 100, 50, 350, 180.
    ''' </summary>
    Private Function wakuRect(ByVal StartP As Point, ByVal EndP As Point, w5 As Integer, h5 As Integer) As Rectangle

        Dim Ret As New Rectangle
        Select Case SZFLG
            Case 1
                Ret.X = EndP.X
                Ret.Y = EndP.Y
                Ret.Width = x1 + w5 - EndP.X
                Ret.Height = y1 + h5 - EndP.Y
            Case 2
                Ret.X = x1
                Ret.Y = EndP.Y
                Ret.Width = EndP.X - x1
                Ret.Height = y1 + h5 - EndP.Y
            Case 3
                Ret.X = EndP.X
                Ret.Y = y1
                Ret.Width = x1 + w5 - EndP.X
                Ret.Height = EndP.Y - y1
            Case 4
                Ret.X = x1
                Ret.Y = y1
                Ret.Width = EndP.X - x1
                Ret.Height = EndP.Y - y1
            Case 5

                Ret.X = x1 + (EndP.X - StartP.X)
                Ret.Y = y1 + (EndP.Y - StartP.Y)
                Ret.Width = w5
                Ret.Height = h5

        End Select
        Return Ret

    End Function
    Private Function WakuBaseRect(ByVal x5 As Integer, _
                             ByVal y5 As Integer, _
                             ByVal w5 As Integer, _
                             ByVal H5 As Integer) As Rectangle

        Dim Ret As New Rectangle
        Ret.X = x5
        Ret.Y = y5
        Ret.Width = w5
        Ret.Height = H5
        Return Ret

    End Function

    Private Sub PIC1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC1.MouseDown
        ' Stored on every press, even outside any zone, because wakuRect and the move case of
        ' PIC1_MouseUp measure the drag from it.
        mouseDownPosition = e.Location


        ' No drag starts unless the last mouse move put the pointer on a corner or inside PicBack.
        If SZFLG < 1 Then Exit Sub

        msStartP = e.Location
        isMouseDown = True
        ' Hidden during the drag so that only the frame and the red preview show on PIC1.
        PicBack.Visible = False


    End Sub

    Private Sub PIC1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC1.MouseMove

        Dim Ret As Boolean

        Dim Xp As Integer
        Dim Yp As Integer
        Dim wkSZF As Integer

        mouseDragPosition = e.Location
        Xp = e.X
        Yp = e.Y


        ' The snapshot and SZFLG are refreshed only while the button is up, with a 5 px tolerance,
        ' so they stay frozen during a drag.
        If (isMouseDown = False) Then
            x1 = PicBack.Left
            y1 = PicBack.Top
            w1 = PicBack.Width
            h1 = PicBack.Height

            SZFLG = CSSet(Xp, Yp, x1, y1, 5, w1, h1)


        End If
        LB2.Text = Xp & " " & Yp & " " & x1 & " " & y1 & " " & w1 & " " & h1 & " " & SZFLG

        ' Corner drags reposition the system cursor through XYSabun; a move drag leaves the
        ' pointer alone.
        If (isMouseDown = True And SZFLG <= 4) Then
            Ret = XYSabun(Xp, Yp, x1, y1, w1, h1, SZFLG)
        End If


        PIC1.Invalidate()
    End Sub

    ''' <summary>
    ''' Ties the vertical position to the horizontal one during a corner drag: half the horizontal
    ''' distance from the corner's side to x becomes the corner's vertical shift, a 2:1 slope. E.g.
    ''' case 1 with x1 = 100 and x = 80 gives Hankei = 10 and the cursor goes to (80, y1 - 10). Any
    ''' other Xflg sends it to (0, 0), and True is returned in every case.
    ''' </summary>
    Private Function XYSabun(ByVal x As Integer, _
                                 ByVal y As Integer, _
                                 ByVal x1 As Integer, _
                                 ByVal y1 As Integer, _
                                 ByVal w1 As Integer, _
                                 ByVal h1 As Integer, _
                                 ByVal Xflg As Integer) As Boolean

        Dim Ret As Boolean
        Dim Hankei As Single
        Dim ResX As Integer
        Dim ResY As Integer


        Ret = False
        Select Case Xflg
            Case 1

                Hankei = (x1 - x) / 2
                ResX = x
                ResY = y1 - Int(Hankei)

            Case 2

                ' On the right side, dragging past the edge makes Hankei negative, so the top
                ' rises: x = x1 + w1 + 20 gives y1 - 10.
                Hankei = (x1 + w1 - x) / 2
                ResX = x
                ResY = y1 + Int(Hankei)

            Case 3

                Hankei = (x1 - x) / 2
                ResX = x
                ResY = y1 + h1 + Int(Hankei)

            Case 4

                Hankei = (x1 + w1 - x) / 2
                ResX = x
                ResY = (y1 + h1) - Int(Hankei)

        End Select

        Cursor.Position = New Point(ResX, ResY)
        Ret = True

        Return Ret

    End Function
    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint


        ' The pen is created and disposed on each paint, with its colour read as a Win32 colour
        ' value.
        Dim MWakuPen As New Pen(ColorTranslator.FromWin32(ドラム枠色))
        MWakuPen.Width = WakuW
        e.Graphics.DrawRectangle(MWakuPen, wkx1, wky1, wkx2, wky2)
        MWakuPen.Dispose()


        '*========ドラム枠
        If Control.MouseButtons <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ' The preview is drawn only while the left button is held and the drag began in a zone.
        If isMouseDown = False Then Exit Sub
        Dim Rect As Rectangle = wakuRect(mouseDownPosition, mouseDragPosition, w1, h1)
        e.Graphics.DrawRectangle(DrPen, Rect)

    End Sub

    Private Sub SltMainEdit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' DrPen must exist before the first drag preview in PIC1_Paint.
        selectPen = New Pen(Color.Blue, 1)
        selectPen.DashStyle = DashStyle.Dot
        DrPen = New Pen(Color.Red, 1)
        MainPen = New Pen(Color.Black, 3)
        DrPen.DashStyle = DashStyle.Solid

    End Sub

    Private Sub PIC1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC1.Click


    End Sub

    Private Sub PIC1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC1.MouseUp


        ' On release, the same per-corner arithmetic as wakuRect is applied to x1..h1 using the
        ' release point, e.g. case 4 released at (450, 230) with x1 = 100 and y1 = 50 gives w1 =
        ' 350 and h1 = 180.
        If isMouseDown Then
            isMouseDown = False

            PicBack.Visible = True

            Select Case SZFLG

                Case 1
                    w1 = x1 + w1 - e.X
                    h1 = y1 + h1 - e.Y
                    x1 = e.X
                    y1 = e.Y
                Case 2
                    w1 = e.X - x1
                    h1 = y1 + h1 - e.Y
                    x1 = x1
                    y1 = e.Y
                Case 3
                    w1 = x1 + w1 - e.X
                    h1 = e.Y - y1
                    x1 = e.X
                    y1 = y1
                Case 4
                    w1 = e.X - x1
                    h1 = e.Y - y1
                    x1 = x1
                    y1 = y1
                Case 5
                    w1 = w1
                    h1 = h1
                    x1 = x1 + (e.X - mouseDownPosition.X)
                    y1 = y1 + (e.Y - mouseDownPosition.Y)

            End Select

            PicBack.SetBounds(x1, y1, w1, h1)
            ' The frame is rebuilt around the new bounds with the same half-pen offset as in
            ' GAMEN_SET_MAIN.
            wkx1 = PicBack.Left - WakuW / 2
            wky1 = PicBack.Top - WakuW / 2
            wkx2 = PicBack.Width + WakuW
            wky2 = PicBack.Height + WakuW

        End If
        PIC1.Invalidate()
    End Sub

End Class
