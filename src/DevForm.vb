' Sets up the application's data folder when the form is shown: it writes embedded images, sounds
' and icons out as files, then initializes management data. DevForm_Shown runs four stages in a
' fixed order, Syori_01 through Syori_04, updating LB1 before each one, and then closes the form.
' Syori_01 saves PictureBox images to the CkPath paths, with CltureFlg choosing English or
' Japanese images. Syori_02 and Syori_03 copy resource streams and icons into SllotDataFolder
' through ResSet_RW and ResSet_RW_ICO. Several buttons rerun a single stage on its own.
Imports System.IO
Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Management
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Public Class DevForm

    Private Sub BT1_Click(sender As Object, e As EventArgs) Handles BT1.Click

    End Sub
    ''' <summary>
    ''' PictureBox N is saved to CkPath(N). Images 1–7 and 28–32 are written in both languages,
    ''' while slots 8–27 are split by CltureFlg. The language not chosen gets no file at all.
    ''' </summary>
    Private Sub Syori_01()
        '初期設定のための初期化処理　画像データ生成
        PIC01.Image.Save(CkPath(1), Imaging.ImageFormat.Png)
        PIC02.Image.Save(CkPath(2), Imaging.ImageFormat.Png)
        PIC03.Image.Save(CkPath(3), Imaging.ImageFormat.Png)
        PIC04.Image.Save(CkPath(4), Imaging.ImageFormat.Png)
        PIC05.Image.Save(CkPath(5), Imaging.ImageFormat.Png)
        PIC06.Image.Save(CkPath(6), Imaging.ImageFormat.Png)
        PIC07.Image.Save(CkPath(7), Imaging.ImageFormat.Png)
        ' True writes 15–21, 23, 25 and 27. False writes 8–14, 22, 24 and 26, so each branch
        ' writes ten files.
        If CltureFlg = True Then
            '英語用
            PIC15.Image.Save(CkPath(15), Imaging.ImageFormat.Png)
            PIC16.Image.Save(CkPath(16), Imaging.ImageFormat.Png)
            PIC17.Image.Save(CkPath(17), Imaging.ImageFormat.Png)
            PIC18.Image.Save(CkPath(18), Imaging.ImageFormat.Png)
            PIC19.Image.Save(CkPath(19), Imaging.ImageFormat.Png)
            PIC20.Image.Save(CkPath(20), Imaging.ImageFormat.Png)
            PIC21.Image.Save(CkPath(21), Imaging.ImageFormat.Png)

            PIC23.Image.Save(CkPath(23), Imaging.ImageFormat.Png)
            PIC25.Image.Save(CkPath(25), Imaging.ImageFormat.Png)
            PIC27.Image.Save(CkPath(27), Imaging.ImageFormat.Png)
        Else
            '日本語
            PIC08.Image.Save(CkPath(8), Imaging.ImageFormat.Png)
            PIC09.Image.Save(CkPath(9), Imaging.ImageFormat.Png)
            PIC10.Image.Save(CkPath(10), Imaging.ImageFormat.Png)
            PIC11.Image.Save(CkPath(11), Imaging.ImageFormat.Png)
            PIC12.Image.Save(CkPath(12), Imaging.ImageFormat.Png)
            PIC13.Image.Save(CkPath(13), Imaging.ImageFormat.Png)
            PIC14.Image.Save(CkPath(14), Imaging.ImageFormat.Png)

            PIC22.Image.Save(CkPath(22), Imaging.ImageFormat.Png)
            PIC24.Image.Save(CkPath(24), Imaging.ImageFormat.Png)
            PIC26.Image.Save(CkPath(26), Imaging.ImageFormat.Png)
        End If

        PIC28.Image.Save(CkPath(28), Imaging.ImageFormat.Png)
        PIC29.Image.Save(CkPath(29), Imaging.ImageFormat.Png)
        PIC30.Image.Save(CkPath(30), Imaging.ImageFormat.Png)
        PIC31.Image.Save(CkPath(31), Imaging.ImageFormat.Png)
        PIC32.Image.Save(CkPath(32), Imaging.ImageFormat.Png)
    End Sub

    ''' <summary>
    ''' Indices 1 through 11 cover every case of ResSet_RW, so each call writes one distinct .wav
    ''' file.
    ''' </summary>
    Private Sub Syori_02()
        'サウンドファイル設定
        ResSet_RW(1)
        ResSet_RW(2)
        ResSet_RW(3)
        ResSet_RW(4)
        ResSet_RW(5)
        ResSet_RW(6)
        ResSet_RW(7)
        ResSet_RW(8)
        ResSet_RW(9)
        ResSet_RW(10)
        ResSet_RW(11)
    End Sub

    Private Sub Syori_03()
        'アイコンファイル設定
        ResSet_RW_ICO(1)
        ResSet_RW_ICO(2)
        ResSet_RW_ICO(3)
        ResSet_RW_ICO(4)
        ResSet_RW_ICO(5)
    End Sub

    ''' <summary>
    ''' The routines run strictly in the order listed. Each Init call in the Rnd and UsrRnd pairs
    ''' comes before its matching Write.
    ''' </summary>
    Private Sub Syori_04()
        'システム導入時の各種データのイニシアライズと設定
        KanInit()
        KanSet1()
        KanSet3()
        KanSet5()
        KanSet9()
        KanSetA()
        KanSetB()
        KanSetG()
        KanSetH()
        KanSetK()
        KanriInit_x()
        RndSetInit()
        RndSetWrite()
        UsrRndInit()
        UsrRndWrite()
        IDWriteInit()

    End Sub

    ''' <summary>
    ''' Reruns only the data initialization stage and writes no resource files.
    ''' </summary>
    Private Sub BT3_Click(sender As Object, e As EventArgs) Handles BT3.Click
        Syori_04()
    End Sub

    ''' <summary>
    ''' Rewrites all sound files, overwriting copies that already exist.
    ''' </summary>
    Private Sub BT4_Click(sender As Object, e As EventArgs) Handles BT4.Click
        Syori_02()
        Dim st1 As Stream
        Dim buff1() As Byte
        Dim fs1 As FileStream
    End Sub
    ''' <summary>
    ''' Copies one embedded sound stream byte-for-byte into SllotDataFolder. N1 selects both the
    ''' file name and the resource. Only 1–11 are mapped; any other value leaves st1 unassigned, so
    ''' st1.Length fails.
    ''' </summary>
    Private Sub ResSet_RW(N1 As Byte)
        Dim FPath1 As String
        Dim st1 As Stream
        Dim buff1() As Byte
        Dim fs1 As FileStream
        FPath1 = ""
        Select Case N1
            Case 1
                FPath1 = SllotDataFolder & "\reach1.wav"
                st1 = My.Resources.reach1
            Case 2
                FPath1 = SllotDataFolder & "\stop1.wav"
                st1 = My.Resources.stop1
            Case 3
                FPath1 = SllotDataFolder & "\start1.wav"
                st1 = My.Resources.start1
            Case 4
                FPath1 = SllotDataFolder & "\hit1.wav"
                st1 = My.Resources.hit1
            Case 5
                FPath1 = SllotDataFolder & "\hit2.wav"
                st1 = My.Resources.hit2
            Case 6
                FPath1 = SllotDataFolder & "\hit3.wav"
                st1 = My.Resources.hit3
            Case 7
                FPath1 = SllotDataFolder & "\hit4.wav"
                st1 = My.Resources.hit4
            Case 8
                FPath1 = SllotDataFolder & "\hit5.wav"
                st1 = My.Resources.hit5
            Case 9
                FPath1 = SllotDataFolder & "\bighit1.wav"
                st1 = My.Resources.bighit1
            Case 10
                FPath1 = SllotDataFolder & "\bighit2.wav"
                st1 = My.Resources.bighit2
            Case 11
                FPath1 = SllotDataFolder & "\fail1.wav"
                st1 = My.Resources.fail1
        End Select
        ' The upper bound is Length minus 1 because VB arrays are declared by their last index.
        ' For example, a 1000-byte stream gives indices 0–999, which is 1000 elements. CInt limits
        ' the size to the Int32 range.
        ReDim buff1(0 To CInt(st1.Length - 1))
        st1.Read(buff1, 0, buff1.Length)
        st1.Close()
        ' FileMode.Create truncates an existing file, so rerunning a stage replaces the old file
        ' instead of appending to it.
        fs1 = New FileStream(FPath1, FileMode.Create, FileAccess.Write)
        fs1.Write(buff1, 0, buff1.Length)
        fs1.Close()
    End Sub

    ''' <summary>
    ''' Writes one embedded icon to SllotDataFolder in .ico format. N1 values 1–5 are mapped; any
    ''' other value leaves i1 Nothing, and the Save call then fails.
    ''' </summary>
    Private Sub ResSet_RW_ICO(N1 As Byte)
        Dim FPath1 As String
        Dim i1 As Icon
        Dim fs1 As FileStream
        FPath1 = ""
        i1 = Nothing
        Select Case N1
            Case 1
                FPath1 = SllotDataFolder & "\go2.ico"
                i1 = My.Resources.go2
            Case 2
                FPath1 = SllotDataFolder & "\stop2.ico"
                i1 = My.Resources.stop2
            Case 3
                FPath1 = SllotDataFolder & "\slt7.ico"
                i1 = My.Resources.slt7
            Case 4
                FPath1 = SllotDataFolder & "\wait2.ico"
                i1 = My.Resources.wait2
            Case 5
                FPath1 = SllotDataFolder & "\back2.ico"
                i1 = My.Resources.back2
        End Select
        fs1 = New FileStream(FPath1, FileMode.Create, FileAccess.Write)
        i1.Save(fs1)
        fs1.Close()
        ' The Icon is disposed only after the file stream is closed, so the data is fully written
        ' first.
        i1.Dispose()
    End Sub

    ''' <summary>
    ''' Close raises the Closed event, and DevForm_Closed then disposes the form.
    ''' </summary>
    Private Sub BT5_Click(sender As Object, e As EventArgs) Handles BT5.Click
        Close()
    End Sub

    Private Sub DevForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Dispose()
    End Sub

    ''' <summary>
    ''' Every stage runs on the UI thread. The form cannot respond from the first stage until the
    ''' deferred Close at the end.
    ''' </summary>
    Private Sub DevForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Dim wait1 As Long
        If CltureFlg = True Then
            LB1.Text = "Image file is being set."
        Else
            LB1.Text = "画像ファイル設定中"
        End If
        ' DoEvents lets the new LB1 text paint before the blocking work starts. The 500 ms sleep
        ' keeps it on screen, so the four stages add at least two seconds in total.
        Application.DoEvents()
        Thread.Sleep(500)
        Syori_01()
        If CltureFlg = True Then
            LB1.Text = "Sound file is being set."
        Else
            LB1.Text = "サウンドファイル設定中"
        End If
        Application.DoEvents()
        Thread.Sleep(500)
        Syori_02()
        If CltureFlg = True Then
            LB1.Text = "Icon file is being set."
        Else
            LB1.Text = "アイコンファイル設定中"
        End If
        Application.DoEvents()
        Thread.Sleep(500)
        Syori_03()

        If CltureFlg = True Then
            LB1.Text = "Management data initialization in progress"
        Else
            LB1.Text = "管理データ初期化中"
        End If
        Application.DoEvents()
        Thread.Sleep(500)
        ' Data initialization runs last, after all files are written. The form closes only after
        ' it returns.
        Syori_04()
        ' Mono raises Load and Shown before the dialog loop starts: the close waits for that loop.
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    ''' <summary>
    ''' Repeats Syori_03's five icon writes without changing the status label.
    ''' </summary>
    Private Sub BT6_Click(sender As Object, e As EventArgs) Handles BT6.Click
        ResSet_RW_ICO(1)
        ResSet_RW_ICO(2)
        ResSet_RW_ICO(3)
        ResSet_RW_ICO(4)
        ResSet_RW_ICO(5)
    End Sub

    Private Sub PictureBox2_Click_1(sender As Object, e As EventArgs) Handles PIC25.Click

    End Sub

    Private Sub DevForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BT2_Click(sender As Object, e As EventArgs) Handles BT2.Click
    End Sub
End Class
