' Keeps a user's licence and usage state in module-level fields and reads and writes it against
' the usertb table on SQL Server. ConnectSet must run before any database call, because every
' query opens its connection from ConnectMojiA. UserIdCheck loads a row into the Sl fields and
' decides whether the ID may be used. UseStart and UseEnd set and clear the in-use flag, and
' UseTimeCheck calls UseStart again once StartTM7 is more than twelve hours old. MakeUserID
' inserts a new row with a random ID, and the Rmt functions read or update the remote-display
' columns of one user row.
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Module A_netuse
    Public ipadd1 As Short
    Public ipadd2 As Short
    Public ipadd3 As Short
    Public ipadd4 As Short
    Public server5 As String
    ''' <summary>
    ''' Holds the connection string built by ConnectSet; it stays empty until ConnectSet has run, so
    ''' any earlier database call fails to connect.
    ''' </summary>
    Public ConnectMojiA As String               'SQLサーバー接続文字

    Public FirstLoad As Boolean                 'プログラム起動フラグ
    Public Slid As String                       'LOT7 ID
    Public SlAddress As String                  'E-Mailアドレス
    ''' <summary>
    ''' UserIdCheck fills this from the sgnumber column, and UseStart replaces it with a new random
    ''' number from 1000 to 9999.
    ''' </summary>
    Public SlSgNumber As Integer                'サーバーの認証番号０はナシ
    Public SlLimitDate As Date                  'IDの有効期間・延長したい日数
    Public Slmakeid As Short                    'IDの種別・０・１・９
    Public Sluseday As Integer                  'IDを使用した日数
    Public Slusedid As String                   'IDを使用中のPC名
    Public UseFlg As Byte                       '使用の可否・１：可　０：不可
    Public Slfreeflg As Short                   'フリー配信でメールする・１　しない・ー１
    Public StartB As Short                      '倍率
    Public AtaHyoB As Short                     '当たり表
    Public DrmGoTxt As String                   'ドラマ系統
    Public RmtHyoflg As Short                   '１：ＯＫ　２：トレース
    ''' <summary>
    ''' UseTimeCheck measures elapsed time from this value. Left at its default, the first check
    ''' sees a huge span and refreshes at once.
    ''' </summary>
    Public StartTM7 As Date                     '使用スタート時間

    ''' <summary>
    ''' Reads four cryptographic random bytes as an unsigned 32-bit value and reduces it modulo
    ''' maxValue, giving 0 to maxValue-1. For example, 4000000003 Mod 26 is 25. A maxValue of zero
    ''' raises a division-by-zero error, and a negative one fails the CUInt conversion.
    ''' </summary>
    Private Function SecureRandom(maxValue As Integer) As Integer
        Dim buf(3) As Byte
        Using rng As New RNGCryptoServiceProvider()
            rng.GetBytes(buf)
        End Using
        Return CInt(BitConverter.ToUInt32(buf, 0) Mod CUInt(maxValue))
    End Function

    Public Sub ConnectSet()
        '接続文字列を作成する
        Dim strConA As String
        Dim strServerName As String

        If ipadd1 = 255 And ipadd2 = 255 And ipadd3 = 255 And ipadd4 = 255 Then
            '登録のIPアドレスが０だった場合コレになる
            strServerName = "dbhost.example\SQLEXPRESS"
        Else
            'このソフトの登録IPアドレス
            strServerName = ipadd1 & "." & ipadd2 & "." & ipadd3 & "." & ipadd4 & ",1433" & "\SQLEXPRESS"
        End If

        ipadd1 = 203
        ipadd2 = 0
        ipadd3 = 113
        ipadd4 = 10
        strServerName = ipadd1 & "." & ipadd2 & "." & ipadd3 & "." & ipadd4 & ",1433" & "\SQLEXPRESS"
        ' A non-empty SLLOT_SERVER environment variable replaces the whole server name. Environ
        ' returns an empty string for an unset variable, so the built name is kept.
        If Environ("SLLOT_SERVER") <> "" Then strServerName = Environ("SLLOT_SERVER") '管理サーバーの設定があればそちら

        strConA = ""
        ' Semicolon-separated SqlClient keywords; the finished string is published through
        ' ConnectMojiA for every later query.
        strConA = "Server=" & strServerName & ";"
        strConA = strConA & "User ID=puser01;"
        strConA = strConA & "Password=YOUR_PASSWORD;"
        strConA = strConA & "Initial Catalog=userdata"
        ConnectMojiA = strConA
    End Sub
    ''' <summary>
    ''' Returns True only when the row exists, the limit date has not passed and useflg is non-zero,
    ''' and then only if the ID is free, is held under the same sikicode as DemID, or is held
    ''' elsewhere with makeid other than 1. Each refusal shows a message in English or Japanese
    ''' according to CltureFlg.
    ''' </summary>
    Public Function UserIdCheck(DM As String) As Boolean
        UserIdCheck = False
        Dim strS00 As String
        Dim nowUseFlg As Short
        Dim useStartTm As Date
        Dim strSql As String
        Dim netCon As New SqlClient.SqlConnection

        'メインPCの、UserIDが存在し有効である事を確認する
        strSql = "SELECT * FROM usertb WHERE userid=@userid"
        'データベースに接続
        netCon.ConnectionString = ConnectMojiA
        'SQL文を実行するコマンド（データベースに接続するため）
        Dim netComm As New SqlClient.SqlCommand(strSql, netCon)
        ' If(DM, "") sends an empty string instead of Nothing, so a missing ID simply matches no
        ' row.
        netComm.Parameters.AddWithValue("@userid", If(DM, ""))
        'アダプター
        Dim netAdapter As New SqlClient.SqlDataAdapter(netComm)
        'データの格納場所
        Dim netDs As New DataSet()
        'データベースに接続
        netAdapter.Fill(netDs)

        ' With no matching row, the message is suppressed for the UserID value "SampleID", but
        ' False is still returned.
        If netDs.Tables(0).Rows.Count < 1 Then
            'データがなかった場合
            Dim gc As Short

            If UserID <> "SampleID" Then
                If CltureFlg Then
                    gc = MsgBox("id:[" & DM & "] is incorrect.", vbInformation, "ID does not exist.")
                Else
                    gc = MsgBox("id:[" & DM & "]は正しくありません。", vbInformation, "IDが存在しない。")
                End If
            End If

            netCon.Close()
            netCon.Dispose()

            Exit Function
        End If

        ' These fields are set before the expiry and lock tests, so they keep the loaded values
        ' even when the function then returns False. There is no error handler, so a null in a
        ' numeric column makes its conversion throw to the caller.
        SlAddress = netDs.Tables(0).Rows(0).Item("emailaddress").ToString
        SlSgNumber = netDs.Tables(0).Rows(0).Item("sgnumber")
        SlLimitDate = netDs.Tables(0).Rows(0).Item("limitdate")
        Slmakeid = netDs.Tables(0).Rows(0).Item("makeid")
        Sluseday = netDs.Tables(0).Rows(0).Item("useday")
        Slusedid = netDs.Tables(0).Rows(0).Item("usedid").ToString
        UseFlg = netDs.Tables(0).Rows(0).Item("useflg")

        ' Null columns leave the defaults: strS00 stays Nothing, which Trim turns into an empty
        ' string; nowUseFlg stays 0, which counts as not in use; useStartTm stays Date.MinValue.
        If Not Convert.IsDBNull(netDs.Tables(0).Rows(0).Item("sikicode")) Then
            strS00 = netDs.Tables(0).Rows(0).Item("sikicode").ToString
        End If

        If Not Convert.IsDBNull(netDs.Tables(0).Rows(0).Item("nowuseflg")) Then
            nowUseFlg = netDs.Tables(0).Rows(0).Item("nowuseflg")
        End If

        If Not Convert.IsDBNull(netDs.Tables(0).Rows(0).Item("usestarttime")) Then
            useStartTm = netDs.Tables(0).Rows(0).Item("usestarttime")
        End If

        ' Compares against the local clock including the time of day. A limit stored with no time
        ' part therefore fails from the first moment of that day.
        If SlLimitDate < Now() Then
            'IDの使用期限が切れていた時
            Dim gc As Short

            If CltureFlg Then
                gc = MsgBox("ID Expiration Date(" & SlLimitDate.ToString("yyyy/MM/dd") & ") has expired.", vbExclamation, "Expiration of a term")
            Else
                gc = MsgBox("IDの使用期限(" & SlLimitDate.ToString("yyyy/MM/dd") & ")が切れています。", vbExclamation, "期限切れ")
            End If
            netCon.Close()
            netCon.Dispose()
            Exit Function
        End If

        If UseFlg = 0 Then
            'ロックされていた時
            Dim gc As Short

            If CltureFlg Then
                gc = MsgBox("ID:[" & DM & "] is not available." & vbCrLf & "Please contact us for more information.", vbExclamation, "Use limitation")
            Else
                gc = MsgBox("ID:[" & DM & "]はご利用できません。" & vbCrLf & "弊社までお問い合わせください。", vbExclamation, "使用制限")
            End If
            netCon.Close()
            netCon.Dispose()
            Exit Function
        End If

        '使用中の時
        If nowUseFlg = 0 Or DemID = Trim(strS00) Then
            'not error
            UserIdCheck = True

        Else
            'use error
            If Slmakeid = 1 Then

            Else
                ' Reached when the row is marked in use under a different sikicode and makeid is
                ' not 1. With makeid 1, the result stays False and no message is shown.
                Dim nowT As Date
                Dim spnT As TimeSpan
                Const str1 = "他のパソコンが使用中"
                Const str2 = "又は前回と使用環境が違います。"
                Const str3 = "他のパソコンを終了"
                Const str4 = "又は、しばらくしてから再起動してください。"
                Dim gc As Short

                '１２時間以上使っていなければ警告無で使用を開始
                nowT = DtTmGet()
                ' Uses server time from DtTmGet, matching the SYSDATETIME value UseStart writes. A
                ' null usestarttime leaves Date.MinValue, so the span is huge and no message
                ' appears.
                spnT = nowT - useStartTm
                ' 60*60*12 is 43200 seconds. A start three hours ago gives 10800, which shows the
                ' warning but still returns True; both branches allow use.
                If spnT.TotalSeconds < 60 * 60 * 12 Then
                    gc = MsgBox(str1 & vbCrLf & str2 & vbCrLf & str3 & vbCrLf & str4, vbInformation, "確認")

                    UserIdCheck = True
                Else
                    'not error
                    UserIdCheck = True
                End If
            End If

        End If
        ' The connection is not in a Using block, so it is closed and disposed on each exit path
        ' by hand.
        netCon.Close()
        netCon.Dispose()
    End Function
    ''' <summary>
    ''' Writes the e-mail address DM2 and the current DemID as sikicode for user DM1. Database
    ''' errors propagate, so a return value means the update ran.
    ''' </summary>
    Public Function UserIdUpd(DM1 As String, DM2 As String) As Boolean
        Dim strSql2 As String = "UPDATE usertb SET emailaddress=@emailaddress,sikicode=@sikicode WHERE userid=@userid"

        'メインPCの、UserIDが存在し有効である事を確認する
        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(strSql2, con)
            com.Parameters.AddWithValue("@emailaddress", If(DM2, ""))
            com.Parameters.AddWithValue("@sikicode", If(DemID, ""))
            com.Parameters.AddWithValue("@userid", If(DM1, ""))
            con.Open()
            com.ExecuteNonQuery()
        End Using

        UserIdUpd = True

    End Function
    ''' <summary>
    ''' Returns True when any row matches both sikicode D1 and usedid D2. Any runtime error jumps to
    ''' ERR_EXIT, which shows a network message and leaves the result False.
    ''' </summary>
    Public Function SkcdCheck(D1 As String, D2 As String) As Boolean
        SkcdCheck = False

        On Error GoTo ERR_EXIT

        'MachineIDが存在する事を確認する
        Dim netCon As New SqlClient.SqlConnection
        Dim strSqlA As String = "SELECT * FROM usertb WHERE sikicode=@sikicode AND usedid=@usedid"
        netCon.ConnectionString = ConnectMojiA
        Dim netComm As New SqlClient.SqlCommand(strSqlA, netCon)
        netComm.Parameters.AddWithValue("@sikicode", If(D1, ""))
        netComm.Parameters.AddWithValue("@usedid", If(D2, ""))
        Dim netAdapter As New SqlClient.SqlDataAdapter(netComm)
        Dim netDs As New DataSet()
        netAdapter.Fill(netDs)

        If netDs.Tables(0).Rows.Count < 1 Then
            netCon.Close()
            netCon.Dispose()
            Exit Function
        End If

        SkcdCheck = True
        netCon.Close()
        netCon.Dispose()

        Exit Function

ERR_EXIT:
        Dim gc As Short

        If CltureFlg Then
            gc = MsgBox("Communication or server error.(ID CHECK)", vbExclamation Or vbOKOnly, "NetWork Err")
        Else
            gc = MsgBox("通信またはサーバーのエラーです。(ID CHECK)", vbExclamation Or vbOKOnly, "NetWork Err")
        End If
        netCon.Close()
        netCon.Dispose()

    End Function

    ''' <summary>
    ''' Builds a new ID, inserts it with a limit NM days from today, and mirrors the new row into
    ''' the module fields. Any error returns "9" instead of an ID.
    ''' </summary>
    Public Function MakeUserID(NM As Integer, dm1 As String, dm2 As String) As String
        On Error GoTo ERR_EXIT

        Dim strConnect As String        'あとで連結する為の一時保存先

        Dim gc As Long
        Dim iSt As Short
        Dim wd As Date
        Dim strLimd, strChar1, strChar2, strChar3, strChar4, strChar5 As String

        '４桁のアルファベットを作成
        iSt = SecureRandom(26)
        ' Chr(97 + n) maps 0 to 25 onto the lowercase letters a to z.
        strChar1 = Chr(97 + iSt)
        iSt = SecureRandom(26)
        strChar2 = Chr(97 + iSt)
        iSt = SecureRandom(26)
        strChar3 = Chr(97 + iSt)
        iSt = SecureRandom(26)
        strChar4 = Chr(97 + iSt)

        '４桁の数字を得る
        strChar5 = Right("0000" & SecureRandom(10000), 4)

        'ユーザーID
        strConnect = strChar1 & strChar2 & strChar3 & strChar4 & strChar5
        ' For example, draws of 16, 10, 23 and 1 give "qkxb", and a draw of 427 becomes "0000427",
        ' cut by Right to "0427", so the ID is "qkxb0427".
        MakeUserID = strConnect

        '使用期限を調べる
        wd = Today.AddDays(NM)
        ' Year, month and day are joined with hyphens and no zero padding, so the ninth day of
        ' month 3 comes out as the year followed by "-3-9". The server converts this string when
        ' it is inserted.
        strLimd = CStr(Year(wd)) & "-" & CStr(Month(wd)) & "-" & CStr(DateAndTime.Day(wd))

        '更新用データ
        strChar1 = "1" & "," & "0" & "," & "@userid,@sikicode,@limitdate" & "," & Slfreeflg & "," & "@usedid,@emailaddress,@startdate"

        Using con As New SqlConnection(ConnectMojiA)
            ' strChar1 now carries the literal values 1 for useflg and 0 for makeid, then
            ' Slfreeflg as a number, with parameters for the rest. A new ID therefore starts
            ' unlocked with makeid 0.
            Dim com As New SqlCommand("INSERT INTO usertb(useflg,makeid,userid,sikicode,limitdate,freeflg,usedid,emailaddress,startdate) VALUES(" & strChar1 & ")", con)
            com.Parameters.AddWithValue("@userid", strConnect)
            ' The value of SK_OSSerial becomes the sikicode of the new row.
            com.Parameters.AddWithValue("@sikicode", If(CStr(SK_OSSerial), ""))
            com.Parameters.AddWithValue("@limitdate", strLimd)
            com.Parameters.AddWithValue("@usedid", If(dm1, ""))
            com.Parameters.AddWithValue("@emailaddress", If(dm2, ""))
            com.Parameters.AddWithValue("@startdate", Today)
            con.Open()
            com.ExecuteNonQuery()
            'UserID作成時、ユーザーIDを作成したので、makeidとuseditが０になる
        End Using

        ' The date string is converted implicitly to Date using the current culture, so the fields
        ' match what was inserted.
        SlLimitDate = strLimd
        Slmakeid = 0
        Sluseday = 0

        Exit Function

ERR_EXIT:

        ' Generated IDs always have eight characters, so the one-character "9" cannot be mistaken
        ' for one.
        MakeUserID = "9"

        If CltureFlg Then
            gc = MsgBox("Communication or server error.(ID MAKE)", vbExclamation Or vbOKOnly, "NetWork Err")
        Else
            gc = MsgBox("通信またはサーバーのエラーです。(ID MAKE)", vbExclamation Or vbOKOnly, "NetWork Err")
        End If
    End Function

    ''' <summary>
    ''' Returns the server's GETDATE() value. If opening the connection or running the query fails,
    ''' it writes the error to the console and keeps the local Now assigned at the start.
    ''' </summary>
    Public Function DtTmGet() As Date
        'グローカル時間 
        DtTmGet = Now()

        '現在の日付と時刻を取得するSQL文 
        Dim strSelect As String = "SELECT GETDATE()"

        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(strSelect, con)

            Try
                '接続 
                con.Open()
                ' ExecuteScalar returns the single value of the first row, cast here to DateTime;
                ' leaving the Using through Exit Function still disposes the connection.
                Dim getdate As DateTime = CType(com.ExecuteScalar(), DateTime)
                DtTmGet = getdate
                Exit Function

            Catch ex As Exception
                '例外処理  
                Console.WriteLine("エラー: " & ex.Message)
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Marks the ID as in use, stores DemID as sikicode, and stamps usestarttime with the server
    ''' clock that UserIdCheck later compares against. Errors propagate to the caller.
    ''' </summary>
    Public Function UseStart(DM As String) As Boolean
        'スタートフラグを"1"にする同時に,セパレート装置のコード,認証番号、を登録
        '更新用データ
        SlSgNumber = SecureRandom(9000) + 1000

        '使用中にする
        Dim strSql2 As String = "UPDATE usertb SET nowuseflg=1,sgnumber=" & SlSgNumber & ",sikicode=@sikicode,usestarttime=SYSDATETIME()" & " WHERE userid=@userid"
        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(strSql2, con)
            com.Parameters.AddWithValue("@sikicode", If(DemID, ""))
            com.Parameters.AddWithValue("@userid", If(DM, ""))
            con.Open()
            com.ExecuteNonQuery()
        End Using
        UseStart = True
    End Function

    Public Function UseEnd(DM As String) As Boolean
        ' Clearing nowuseflg lets a later UserIdCheck from any machine pass the in-use test
        ' without a warning.
        Dim strSql2 As String = "UPDATE usertb SET nowuseflg=0,sgnumber=0 WHERE userid =@userid"
        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(strSql2, con)
            com.Parameters.AddWithValue("@userid", If(DM, ""))
            con.Open()
            com.ExecuteNonQuery()
        End Using
        UseEnd = True
    End Function

    'コンピューターの使用時間をカウントする
    Public Sub UseTimeCheck()
        Dim nowT As Date
        Dim spnT As TimeSpan
        nowT = Now()
        spnT = nowT - StartTM7
        ' After 43200 seconds of use, UseStart restamps usestarttime and draws a new sgnumber.
        ' This keeps the record inside UserIdCheck's twelve-hour warning window while the program
        ' runs.
        If spnT.TotalSeconds > 60 * 60 * 12 Then
            '使用中の時に１２時間経過した時
            StartTM7 = Now()
            UseStart(UserID)
        End If
    End Sub

    '4151
    Public Function RmtTxtCheck(DM As String) As Boolean
        Dim gc As Short

        ' Loads hyotxt, startbairitu, lothyo and atahyo into DrmGoTxt, StartB, RmtHyoflg and
        ' AtaHyoB. A null numeric column fails its conversion, which On Error routes to ERR_EXIT,
        ' returning False.
        RmtTxtCheck = False

        On Error GoTo ERR_EXIT

        Dim netCon As New SqlClient.SqlConnection

        'MachineIDが存在する事を確認する
        Dim strSql As String = "SELECT * FROM usertb WHERE userid=@userid"
        netCon.ConnectionString = ConnectMojiA
        Dim netComm As New SqlClient.SqlCommand(strSql, netCon)
        netComm.Parameters.AddWithValue("@userid", If(DM, ""))
        Dim netAdapter As New SqlClient.SqlDataAdapter(netComm)
        Dim netDs As New DataSet()
        netAdapter.Fill(netDs)

        If netDs.Tables(0).Rows.Count < 1 Then
            'データがなかった場合
            If CltureFlg Then
                gc = (MsgBox("id:[" & DM & "] is incorrect.", vbInformation, "ID does not exist."))
            Else
                gc = (MsgBox("id:[" & DM & "]は正しくありません。", vbInformation, "IDが存在しない。"))
            End If

            netCon.Close()
            netCon.Dispose()

            Exit Function
        End If
        ' ToString gives an empty string for a null hyotxt, so DrmGoTxt is never Nothing after a
        ' found row.
        DrmGoTxt = netDs.Tables(0).Rows(0).Item("hyotxt").ToString
        StartB = netDs.Tables(0).Rows(0).Item("startbairitu")
        RmtHyoflg = netDs.Tables(0).Rows(0).Item("lothyo")
        AtaHyoB = netDs.Tables(0).Rows(0).Item("atahyo")
        RmtTxtCheck = True
        netCon.Close()
        netCon.Dispose()

        Exit Function

ERR_EXIT:

        If CltureFlg Then
            gc = MsgBox("Communication or server error.(ID CHECK)", vbExclamation Or vbOKOnly, "NetWork Err")
        Else
            gc = MsgBox("通信またはサーバーのエラーです。(ID CHECK)", vbExclamation Or vbOKOnly, "NetWork Err")
        End If
        netCon.Close()
        netCon.Dispose()

    End Function

    '4151
    Public Function RmtDataUpd(DM As String, N1 As Short) As Boolean
        ' N1 selects the statement: 0 resets startbairitu and rmtstep, 1 sets rmtstep 4, and 2 and
        ' 3 store WIN_NO in lotrst with rmtstep 5 or 6. Any other value leaves ipat unset, and
        ' executing the command then throws.
        Dim ipat As String
        RmtDataUpd = False

        '更新用データ
        Select Case N1
            Case 0
                ipat = "UPDATE usertb SET startbairitu=0,rmtstep=0 WHERE userid=@userid"
            Case 1
                ipat = "UPDATE usertb SET rmtstep=4 WHERE userid=@userid"
            Case 2
                ipat = "UPDATE usertb SET startbairitu=0,lotrst=" & WIN_NO & ",rmtstep=5 WHERE userid=@userid"
            Case 3
                ipat = "UPDATE usertb SET startbairitu=0,lotrst=" & WIN_NO & ",rmtstep=6 WHERE userid=@userid"
        End Select

        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(ipat, con)
            com.Parameters.AddWithValue("@userid", If(DM, ""))
            con.Open()
            com.ExecuteNonQuery()

        End Using
        RmtDataUpd = True

    End Function

    Public Function RmtDataUpdSltHyo(DM As String) As Boolean
        RmtDataUpdSltHyo = False
        Dim ipat As String
        'ID TRUE ENABL check   4186-1
        ipat = "UPDATE usertb SET atahyo=1 WHERE userid=@userid"
        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(ipat, con)
            com.Parameters.AddWithValue("@userid", If(DM, ""))
            con.Open()
            com.ExecuteNonQuery()
        End Using
        RmtDataUpdSltHyo = True

    End Function

    '4152
    Public Function RmtDataStb(DM As String, n1 As Short) As Boolean
        RmtDataStb = False

        '更新用データ
        Dim ipat As String
        ' Resets startbairitu, lothyo and rmtstep, writes n1 and RmtGuestS as numeric literals,
        ' and passes Rmtlotaddress and RmtEventName as parameters, with an empty string in place
        ' of Nothing.
        ipat = "UPDATE usertb SET startbairitu=0,lothyo=0,rmtstep=0,lotstb=" & n1 & ",guestsyu=" & RmtGuestS & ",lotaddress=@lotaddress,hyoevent=@hyoevent WHERE userid =@userid"
        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(ipat, con)
            com.Parameters.AddWithValue("@lotaddress", If(Rmtlotaddress, ""))
            com.Parameters.AddWithValue("@hyoevent", If(RmtEventName, ""))
            com.Parameters.AddWithValue("@userid", If(DM, ""))
            con.Open()
            com.ExecuteNonQuery()
        End Using

        RmtDataStb = True
    End Function

    Public Function Rmtlothyo(DM As String, n2 As Short) As Boolean
        Rmtlothyo = False
        Dim ipat As String
        ' n2 goes into lothyo, which RmtTxtCheck reads into RmtHyoflg.
        ipat = "UPDATE usertb SET lothyo=" & n2 & " WHERE userid=@userid"

        Using con As New SqlConnection(ConnectMojiA)
            Dim com As New SqlCommand(ipat, con)
            com.Parameters.AddWithValue("@userid", If(DM, ""))
            con.Open()
            com.ExecuteNonQuery()
        End Using

        Rmtlothyo = True
    End Function
End Module
