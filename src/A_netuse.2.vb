''' <summary>
''' Keeps one user's state from the usertb table and the methods that read and write that row in SQL
''' Server. ConnectSet must run first, because every database method here builds its connection from
''' ConnectMojiA. UserIdCheck and UseNumberCheck copy row columns into the public fields. UseStart
''' stores a random session number both in SlSgNumber and in the row, UseNumberCheck compares the
''' two to detect a second launch on the same ID, and UseEnd sets the row's number back to 0. The
''' Rmt methods each update particular columns of the same row, keyed by userid.
''' </summary>
Module A_netuse

    ''' <summary>
    ''' All four parts equal to 255 select the named instance in ConnectSet; any other values are
    ''' joined as a dotted address in the form a.b.c.d,1433\SQLEXPRESS.
    ''' </summary>
    Public ipadd1 As Short
    Public ipadd2 As Short
    Public ipadd3 As Short
    Public ipadd4 As Short
    Public server5 As String

    ''' <summary>
    ''' Connection string written by ConnectSet and read by every query method here; it stays
    ''' Nothing until ConnectSet runs.
    ''' </summary>
    Public ConnectMojiA As String

    Public FirstLoad As Boolean

    Public Slid As String
    Public SlAddress As String
    ''' <summary>
    ''' Session number last written by UseStart; UseNumberCheck treats any other value in the row as
    ''' another instance running on the same ID.
    ''' </summary>
    Public SlSgNumber As Integer
    Public SlLimitDate As Date
    Public Slmakeid As Short
    Public Sluseday As Integer
    Public Slusedid As String
    Public UseFlg As Byte
    Public Slfreeflg As Short

    ''' <summary>
    ''' StartB comes from startbairitu and AtaHyoB from atahyo, both filled by UseNumberCheck.
    ''' </summary>
    Public StartB As Short
    Public AtaHyoB As Short

    ''' <summary>
    ''' Filled from the hyotxt column by UseNumberCheck.
    ''' </summary>
    Public DrmGoTxt As String

    ''' <summary>
    ''' Filled from the lothyo column by UseNumberCheck and written by Rmtlothyo and RmtDataStb.
    ''' </summary>
    Public RmtHyoflg As Short
    ''' <summary>
    ''' Builds ConnectMojiA as semicolon-separated server, user, password and catalog settings; no
    ''' connection is opened here.
    ''' </summary>
    Public Sub ConnectSet()
        Dim Sv1 As String
        Dim cnctmoji As String

        If ipadd1 = 255 And ipadd2 = 255 And ipadd3 = 255 And ipadd4 = 255 Then
            Sv1 = "dbhost.example\SQLEXPRESS"
        Else
            Sv1 = (ipadd1 & "." & ipadd2 & "." & ipadd3 & "." & ipadd4) & ",1433\SQLEXPRESS"
        End If
        ' The four parts are then set to fixed values and Sv1 is rebuilt, so the branch above does
        ' not decide the final server, and the globals keep these values after the call.
        ipadd1 = 203
        ipadd2 = 0
        ipadd3 = 113
        ipadd4 = 115
        Sv1 = (ipadd1 & "." & ipadd2 & "." & ipadd3 & "." & ipadd4) & ",1433\SQLEXPRESS"

        cnctmoji = ""
        cnctmoji = "Server=" & Sv1 & ";"
        cnctmoji += "User ID=puser01;"
        cnctmoji += "Password=<password>;"

        cnctmoji += "Initial Catalog=userdata"
        ConnectMojiA = cnctmoji

    End Sub

    ''' <summary>
    ''' Looks up DM and copies its first row into the Sl fields. It returns True only when the row
    ''' exists, its limit date has not passed, useflg is nonzero and makeid is not 1. A missing ID
    ''' shows a message unless A_main.UserID equals the literal tested below, expiry and a disabled
    ''' ID also show messages, and all of these return False.
    ''' </summary>
    Public Function UserIdCheck(DM As String) As Boolean
        Dim FalgM As Boolean = False

        Dim TagOpt As Short
        Dim cnct As New System.Data.SqlClient.SqlConnection()
        Dim SQL As String
        SQL = "SELECT * FROM usertb WHERE userid=@userid"

        cnct.ConnectionString = A_netuse.ConnectMojiA
        Dim cmd As New System.Data.SqlClient.SqlCommand(SQL, cnct)
        ' If(DM, "") sends Nothing as an empty string, so the parameter always carries a value.
        cmd.Parameters.AddWithValue("@userid", If(DM, ""))
        Dim da = New System.Data.SqlClient.SqlDataAdapter(cmd)
        Dim ds = New DataSet
        ' Fill opens and closes the connection itself; there is no error handler here, so SQL or
        ' network errors reach the caller.
        da.Fill(ds)

        If ds.Tables(0).Rows.Count < 1 Then
            If A_main.UserID <> "SampleID" Then
                If A_start.CltureFlg Then
                    TagOpt = MsgBox("id:[" & DM & "] is incorrect.", MsgBoxStyle.Information, "ID does not exist.")
                Else
                    TagOpt = MsgBox("id:[" & DM & "]は正しくありません。", MsgBoxStyle.Information, "IDが存在しない。")
                End If
            End If

            cnct.Close()
            cnct.Dispose()
        Else

            ' Numeric and date columns are converted implicitly, so a DBNull in any of them throws
            ' an InvalidCastException at this point.
            SlAddress = ds.Tables(0).Rows(0).Item("emailaddress").ToString
            SlSgNumber = ds.Tables(0).Rows(0).Item("sgnumber")
            SlLimitDate = ds.Tables(0).Rows(0).Item("limitdate")
            Slmakeid = ds.Tables(0).Rows(0).Item("makeid")
            Sluseday = ds.Tables(0).Rows(0).Item("useday")
            Slusedid = ds.Tables(0).Rows(0).Item("usedid").ToString
            Slfreeflg = ds.Tables(0).Rows(0).Item("freeflg").ToString
            UseFlg = ds.Tables(0).Rows(0).Item("useflg")

            ' Compares against the current date and time, so a limit date stored at midnight
            ' already counts as expired during that whole day.
            If SlLimitDate < Now() Then
                If A_start.CltureFlg Then
                    TagOpt = MsgBox("ID Expiration Date(" & SlLimitDate.ToString("yyyy/MM/dd") & ") has expired.", MsgBoxStyle.Exclamation, "Expiration of a term")
                Else
                    TagOpt = MsgBox("IDの使用期限(" & SlLimitDate.ToString("yyyy/MM/dd") & ")が切れています。", MsgBoxStyle.Exclamation, "期限切れ")
                End If
            Else
                If UseFlg = 0 Then
                    If A_start.CltureFlg Then
                        TagOpt = MsgBox("ID:[" & DM & "] is not available." & vbCrLf & "Please contact us for more information.", MsgBoxStyle.Exclamation, "Use limitation")
                    Else
                        TagOpt = MsgBox("ID:[" & DM & "]はご利用できません。" & vbCrLf & "弊社までお問い合わせください。", MsgBoxStyle.Exclamation, "使用制限")
                    End If
                Else
                    ' A makeid of 1 returns False with no message, even when the ID is valid,
                    ' unexpired and enabled.
                    If Slmakeid = 1 Then
                        FalgM = False
                    Else
                        FalgM = True
                    End If
                End If
            End If

            cnct.Close()
            cnct.Dispose()
        End If

        Return FalgM

    End Function

    ''' <summary>
    ''' Writes DM2 as the e-mail address for userid DM1. It returns True whenever the statement
    ''' executes, even if no row matched, and exceptions reach the caller.
    ''' </summary>
    Public Function UserIdUpd(DM1 As String, DM2 As String) As Boolean

        Dim sql As String
        sql = "UPDATE usertb SET emailaddress=@emailaddress WHERE userid=@userid"
        Using cnct As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(sql, cnct)
            cmd.Parameters.AddWithValue("@emailaddress", If(DM2, ""))
            cmd.Parameters.AddWithValue("@userid", If(DM1, ""))
            cnct.Open()
            cmd.ExecuteNonQuery()
        End Using

        Return True
    End Function

    ''' <summary>
    ''' Looks for a row whose sikicode is D1 and whose usedid is D2. No match, or a query failure,
    ''' ends at LineEnd and returns FalgM as False; the failure path first shows a network message
    ''' in the language chosen by A_start.CltureFlg.
    ''' </summary>
    Public Function SkcdCheck(D1 As String, D2 As String) As Boolean

        Dim FalgM As Boolean = False
        Dim cnct As System.Data.SqlClient.SqlConnection

        On Error GoTo ErrHandler

        Dim SkychkMsg As Short

        cnct = New System.Data.SqlClient.SqlConnection()
        Dim SQL As String
        SQL = "SELECT * FROM usertb WHERE sikicode=@sikicode AND usedid=@usedid"  '短縮パスワードの比較

        cnct.ConnectionString = A_netuse.ConnectMojiA
        Dim cmd As New System.Data.SqlClient.SqlCommand(SQL, cnct)
        cmd.Parameters.AddWithValue("@sikicode", If(D1, ""))
        cmd.Parameters.AddWithValue("@usedid", If(D2, ""))
        Dim da = New System.Data.SqlClient.SqlDataAdapter(cmd)
        Dim ds = New DataSet
        da.Fill(ds)

        If ds.Tables(0).Rows.Count < 1 Then
            cnct.Close()
            cnct.Dispose()

            GoTo LineEnd
        Else
            FalgM = True
            cnct.Close()
            cnct.Dispose()

        End If
        Exit Function
ErrHandler:
        If A_start.CltureFlg Then
            SkychkMsg = MsgBox("Communication or server error.(ID CHECK)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "NetWork Err")
        Else
            SkychkMsg = MsgBox("通信またはサーバーのエラーです。(ID CHECK)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "NetWork Err")
        End If
        cnct.Close()
        cnct.Dispose()

LineEnd:
        Return FalgM

    End Function

    ''' <summary>
    ''' Inserts a new usertb row with a random eight-character ID, a limit date NM days from today,
    ''' the OS serial from A_wmi as sikicode, dm1 as usedid and dm2 as the e-mail address, then
    ''' returns the ID. Any runtime error shows a network message and returns "9" instead.
    ''' </summary>
    Public Function MakeUserID(ByVal NM As Integer, dm1 As String, dm2 As String) As String
        Dim cnctmoji As String

        On Error GoTo ErrHandler

        Dim makeid As String
        Dim ADDmoji As String

        Dim NmStrA As String
        Dim NmStrB As Integer
        Dim NmStrC As String

        Dim SkychkMsg As Long

        Randomize()
        ' Rnd is below 1, so Int(26 * Rnd()) is 0 to 25 and Chr(97 + n) is a to z. The digits are
        ' padded, so a draw of 42 gives "000042" and Right keeps "0042".
        NmStrB = CInt(Int(26 * Rnd())) : NmStrC = Chr(97 + NmStrB) : NmStrA = NmStrC
        NmStrB = CInt(Int(26 * Rnd())) : NmStrC = Chr(97 + NmStrB) : NmStrA = NmStrA & NmStrC
        NmStrB = CInt(Int(26 * Rnd())) : NmStrC = Chr(97 + NmStrB) : NmStrA = NmStrA & NmStrC
        NmStrB = CInt(Int(26 * Rnd())) : NmStrC = Chr(97 + NmStrB) : NmStrA = NmStrA & NmStrC
        NmStrC = Microsoft.VisualBasic.Right("0000" & CInt(Int(10000 * Rnd())), 4) : NmStrA = NmStrA & NmStrC

        makeid = NmStrA

        ' The date string is assembled from Year, Month and Day without zero padding, so
        ' single-digit months and days stay one digit.
        Dim ADDlimit As Date = Today.AddDays(NM)
        Dim addl As String = CStr(Year(ADDlimit)) & "-" & CStr(Month(ADDlimit)) & "-" & CStr(Day(ADDlimit))

        ' useflg 1 and makeid 0 are literals. The current Slfreeflg number is concatenated into
        ' the SQL, and the remaining values are bound as parameters.
        ADDmoji = "1,0,@userid,@sikicode,@limitdate," & Slfreeflg & ",@usedid,@emailaddress,@startdate"

        cnctmoji = A_netuse.ConnectMojiA

        Dim sql As String
        sql = "INSERT INTO usertb(useflg,makeid,userid,sikicode,limitdate,freeflg,usedid,emailaddress,startdate) VALUES(" & ADDmoji & ")"
        Using cnctM As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(sql, cnctM)
            cmd.Parameters.AddWithValue("@userid", makeid)
            cmd.Parameters.AddWithValue("@sikicode", If(CStr(A_wmi.SK_OSSerial), ""))
            cmd.Parameters.AddWithValue("@limitdate", addl)
            cmd.Parameters.AddWithValue("@usedid", If(dm1, ""))
            cmd.Parameters.AddWithValue("@emailaddress", If(dm2, ""))
            cmd.Parameters.AddWithValue("@startdate", CStr(Today))
            cnctM.Open()
            cmd.ExecuteNonQuery()
        End Using
        ' Assigning the string to the Date field relies on VB's implicit conversion. The fields
        ' are set here so later code has the new row's values without reading them back.
        SlLimitDate = addl
        Slmakeid = 0
        Sluseday = 0

        Return makeid

' Reached for any runtime error above, including a failed connect or insert. "9" cannot collide
' with a generated ID, which is always eight characters.
ErrHandler:
        makeid = "9"
        If A_start.CltureFlg Then
            SkychkMsg = MsgBox("Communication or server error.(ID MAKE)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "NetWork Err")
        Else
            SkychkMsg = MsgBox("通信またはサーバーのエラーです。(ID MAKE)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "NetWork Err")
        End If
        Return makeid
    End Function

    ''' <summary>
    ''' Draws a session number from 1000 to 9999, keeps it in SlSgNumber and writes it to the user's
    ''' row. For example, Rnd 0.5 gives Int(4500) + 1000 = 5500.
    ''' </summary>
    Public Function UseStart(DM As String) As Boolean

        Dim RndM As Integer
        Dim Sql As String

        Randomize()
        RndM = (Int(Rnd() * 9000) + 1000)
        SlSgNumber = RndM

        ' The number is concatenated rather than bound, which keeps the SQL numeric because it is
        ' always an integer.
        Sql = "UPDATE usertb SET sgnumber=" & SlSgNumber & " WHERE userid=@userid"
        Using cnct As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(Sql, cnct)
            cmd.Parameters.AddWithValue("@userid", If(DM, ""))
            cnct.Open()
            cmd.ExecuteNonQuery()
        End Using
        Return True

    End Function

    ''' <summary>
    ''' Reloads the user's row, copies hyotxt, startbairitu, lothyo and atahyo into the module
    ''' fields, and returns True only when the stored sgnumber still equals SlSgNumber. A missing ID
    ''' shows a message and returns False.
    ''' </summary>
    Public Function UseNumberCheck(DM As String) As Boolean
        Dim FalgM As Boolean = False

        Dim TagOpt As Short
        Dim wkSgNumber As Integer
        Dim cnct As New System.Data.SqlClient.SqlConnection()
        Dim SQL As String
        SQL = "SELECT * FROM usertb WHERE userid=@userid"

        cnct.ConnectionString = A_netuse.ConnectMojiA
        Dim cmd As New System.Data.SqlClient.SqlCommand(SQL, cnct)
        cmd.Parameters.AddWithValue("@userid", If(DM, ""))
        Dim da = New System.Data.SqlClient.SqlDataAdapter(cmd)
        Dim ds = New DataSet
        da.Fill(ds)

        If ds.Tables(0).Rows.Count < 1 Then

            If A_start.CltureFlg Then
                TagOpt = MsgBox("id:[" & DM & "] is incorrect.", MsgBoxStyle.Information, "ID does not exist.")
            Else
                TagOpt = MsgBox("id:[" & DM & "]は正しくありません。", MsgBoxStyle.Information, "IDが存在しない。")
            End If

            cnct.Close()
            cnct.Dispose()

        Else

            wkSgNumber = ds.Tables(0).Rows(0).Item("sgnumber")

            DrmGoTxt = ds.Tables(0).Rows(0).Item("hyotxt").ToString
            StartB = ds.Tables(0).Rows(0).Item("startbairitu")

            RmtHyoflg = ds.Tables(0).Rows(0).Item("lothyo")
            AtaHyoB = ds.Tables(0).Rows(0).Item("atahyo")

            ' A mismatch means another UseStart has since written a new number for this ID.
            If wkSgNumber = SlSgNumber Then
                FalgM = True
            Else
                Dim TagMsg As String

                If A_start.CltureFlg Then
                    TagMsg = "The software startup code has changed."
                    TagMsg = TagMsg & vbCrLf & "Terminates the process."
                    TagMsg = TagMsg & vbCrLf & "(Possible double activation with same ID)"

                    TagOpt = MsgBox(TagMsg, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Attention")
                Else
                    TagMsg = "ソフトウェアの起動コードが変わりました。"
                    TagMsg = TagMsg & vbCrLf & "処理を終了します。"
                    TagMsg = TagMsg & vbCrLf & "(同一IDで二重起動の可能性があります)"

                    TagOpt = MsgBox(TagMsg, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "注意")
                End If

                ' Exit follows whichever button is pressed. Application.Exit only asks the message
                ' loops to end, so this method still closes the connection and returns False.
                Application.Exit()

            End If

            cnct.Close()
            cnct.Dispose()

        End If

        Return FalgM

    End Function

    ''' <summary>
    ''' Sets sgnumber to 0. UseStart never produces 0, so a cleared row cannot match a session
    ''' number that UseStart created.
    ''' </summary>
    Public Function UseEnd(DM As String) As Boolean
        Dim Sql As String
        Sql = "UPDATE usertb SET sgnumber=0 WHERE userid =@userid"

        Using cnct As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(Sql, cnct)
            cmd.Parameters.AddWithValue("@userid", If(DM, ""))
            cnct.Open()
            cmd.ExecuteNonQuery()
        End Using
        Return True


    End Function


    ''' <summary>
    ''' N1 selects the columns to change: 0 resets startbairitu and rmtstep; 1 sets rmtstep to 4; 2
    ''' and 3 store A_main.WIN_NO in lotrst and set rmtstep to 5 or 6. Any other N1 leaves sql
    ''' unset, so ExecuteNonQuery throws.
    ''' </summary>
    Public Function RmtDataUpd(DM As String, N1 As Short) As Boolean
        Dim FalgM As Boolean = False

        Dim sql As String

        Select Case N1
            Case 0
                sql = "UPDATE usertb SET startbairitu=0,rmtstep=0 WHERE userid=@userid"
            Case 1
                sql = "UPDATE usertb SET rmtstep=4 WHERE userid=@userid"
            Case 2
                sql = "UPDATE usertb SET startbairitu=0,lotrst=" & A_main.WIN_NO & ",rmtstep=5 WHERE userid=@userid"
            Case 3
                sql = "UPDATE usertb SET startbairitu=0,lotrst=" & A_main.WIN_NO & ",rmtstep=6 WHERE userid=@userid"
        End Select

        Using cnct As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(sql, cnct)
            cmd.Parameters.AddWithValue("@userid", If(DM, ""))
            cnct.Open()
            cmd.ExecuteNonQuery()
        End Using
        FalgM = True
        Return FalgM

    End Function

    ''' <summary>
    ''' Sets atahyo to 1 for the user, and UseNumberCheck later reads that column into AtaHyoB.
    ''' </summary>
    Public Function RmtDataUpdSltHyo(DM As String) As Boolean
        Dim FalgM As Boolean = False
        Dim sql As String

        sql = "UPDATE usertb SET atahyo=1 WHERE userid=@userid"

        Using cnct As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(sql, cnct)
            cmd.Parameters.AddWithValue("@userid", If(DM, ""))
            cnct.Open()
            cmd.ExecuteNonQuery()
        End Using

        FalgM = True
        Return FalgM

    End Function

    ''' <summary>
    ''' Resets startbairitu, lothyo and rmtstep to 0, then stores n1 in lotstb along with A_main's
    ''' guest value, lot address and event name. The two strings are bound as parameters, while n1
    ''' and RmtGuestS are concatenated into the SQL.
    ''' </summary>
    Public Function RmtDataStb(DM As String, n1 As Short) As Boolean
        Dim FalgM As Boolean = False

        Dim sql As String
        sql = "UPDATE usertb SET startbairitu=0,lothyo=0,rmtstep=0,lotstb=" & n1 & ",guestsyu=" & A_main.RmtGuestS & ",lotaddress=@lotaddress,hyoevent=@hyoevent WHERE userid =@userid"

        Using cnct As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(sql, cnct)
            cmd.Parameters.AddWithValue("@lotaddress", If(A_main.Rmtlotaddress, ""))
            cmd.Parameters.AddWithValue("@hyoevent", If(A_main.RmtEventName, ""))
            cmd.Parameters.AddWithValue("@userid", If(DM, ""))
            cnct.Open()
            cmd.ExecuteNonQuery()
        End Using
        FalgM = True
        Return FalgM

    End Function
    ''' <summary>
    ''' Stores n2 in lothyo, which UseNumberCheck reads back into RmtHyoflg. Returns True whenever
    ''' the update executes.
    ''' </summary>
    Public Function Rmtlothyo(DM As String, n2 As Short) As Boolean
        Dim FalgM As Boolean = False

        Dim sql As String
        sql = "UPDATE usertb SET lothyo=" & n2 & " WHERE userid=@userid"

        Using cnct As New System.Data.SqlClient.SqlConnection(A_netuse.ConnectMojiA)
            Dim cmd As New System.Data.SqlClient.SqlCommand(sql, cnct)
            cmd.Parameters.AddWithValue("@userid", If(DM, ""))
            cnct.Open()
            cmd.ExecuteNonQuery()
        End Using
        FalgM = True
        Return FalgM

    End Function

End Module
