''' <summary>
''' Helper routines shared across the program: loading images without keeping the files locked,
''' polling waits that keep the window responsive and stop early once FcEnd is True, trimming
''' strings at a terminator, playing sounds only when 音使用 is set, and finding a control's position
''' in an array. Both wait routines check the shared FcEnd flag, so setting it to True cuts any
''' running wait short.
''' </summary>
Module A_uty
    Public WinKey, WinPid, WinVer, WinPro, CmpBios, InstDate As String
    Public WinDrvSpc As Decimal
    Public DemID As String
    Public IDST As String
    Declare Function timeGetTime Lib "winmm.dll" () As UInteger
    Public nStart, nEnd As Long
    Public FcEnd As Boolean
    ''' <summary>
    ''' Loads a copy of an image file, so the file is released at once.
    ''' </summary>
    Function LoadCopy(ByVal fname As String) As Bitmap
        Using src As Image = Image.FromFile(fname)
            Return New Bitmap(src)
        End Using
    End Function
    ''' <summary>
    ''' Shows a copy of an image file in a picture box and disposes the image it showed before.
    ''' </summary>
    Sub SetPicImage(ByVal pb As PictureBox, ByVal fname As String)
        Dim old As Image = pb.Image
        pb.Image = LoadCopy(fname)
        If old IsNot Nothing Then old.Dispose()
    End Sub
    ''' <summary>
    ''' Polls the winmm millisecond clock and pumps messages on each pass until more than NM
    ''' milliseconds have passed or FcEnd becomes True. It returns True in both cases, so the result
    ''' cannot tell a timeout from a cancel.
    ''' </summary>
    Function TMwaitMM(ByVal NM As Long) As Boolean
        Dim OT As Boolean
        Dim TMMM As Long
        OT = False
        nStart = timeGetTime()
        Application.DoEvents()
        While True
            nEnd = timeGetTime()
            TMMM = CLng(CDbl(nEnd) - CDbl(nStart))
            If (CDbl(nEnd) - CDbl(nStart)) > NM Then
                OT = True : Exit While
            End If
            If FcEnd = True Then
                OT = True : Exit While
            End If
            Application.DoEvents()
        End While
        TMwaitMM = OT
    End Function

    ''' <summary>
    ''' NM counts seconds: the loop makes NM*100 sleeps of 10 ms, so NM=2 gives 200 passes, about 2
    ''' s plus message handling. It exits early when FcEnd is True and always returns True.
    ''' </summary>
    Function WaitMM(ByVal NM As Integer) As Boolean
        Dim i, jj As Integer
        Dim OT As Boolean = False
        jj = NM * 100
        For i = 1 To jj
            System.Threading.Thread.Sleep(10)
            If FcEnd = True Then Exit For
            Application.DoEvents()
        Next i
        OT = True
        Return OT

    End Function


    ''' <summary>
    ''' Returns s cut just before the first eos, which is a null character by default. For example,
    ''' "ABC" &amp; vbNullChar &amp; "x" gives "ABC". Without a terminator, s comes back whole.
    ''' </summary>
    Function GetString(ByVal s As String, Optional eos As String = vbNullChar) As String
        Dim lng As Int32
        lng = InStr(s, eos)
        If (lng >= 1) Then
            GetString = Left(s, lng - 1)
        Else
            GetString = s
        End If
    End Function

    Sub SndGO(ByVal NM As Integer)
        If 音使用 Then
            ' Sounds 4 and 5 start after a 500 ms wait, which FcEnd can shorten. Background mode
            ' makes every Play call return at once.
            If NM = 4 Or NM = 5 Then
                Dim PP As Long = TMwaitMM(500)
                My.Computer.Audio.Play(SND_DATA(NM), AudioPlayMode.Background)
            Else
                My.Computer.Audio.Play(SND_DATA(NM), AudioPlayMode.Background)
            End If
        End If
    End Sub
    Sub SndSTP()
        If 音使用 Then My.Computer.Audio.Stop()
    End Sub
    Public Class CtrlArr
        ''' <summary>
        ''' Matches sender by reference identity. If nothing matches, the loop ends with i one past
        ''' UBound, which is the array length, so a 3-element array returns 3 for "not found".
        ''' </summary>
        Public Shared Function GetIndex(ByVal sender As Object,
                                        ByVal objCtrl As Object()) As Integer

            Dim i As Integer

            For i = 0 To UBound(objCtrl)
                If sender Is objCtrl(i) Then Return i
            Next i
            Return i
        End Function
    End Class
End Module
