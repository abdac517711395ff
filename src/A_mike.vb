' Declares Win32 calls for copying files, sending MCI command strings and reading the logged-on
' user name, and wraps GetUserName so callers get a plain string. The two length constants and
' string fields give sizes and storage for MCI commands and error text.
Option Strict Off
Option Explicit On

Module A_mike
    Private Const LENCMDS As Integer = 512
    Private Const LENERROR As Integer = 256
    Private szCmds As String   '送信ストリング
    Private szError As String   'エラー文字列
    '
    Public Declare Function CopyFile Lib "kernel32" Alias "CopyFileA" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer
    '
    Public Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
    Public Declare Function mciGetErrorString Lib "winmm.dll" Alias "mciGetErrorStringA" (ByVal dwError As Integer, ByVal lpstrBuffer As String, ByVal uLength As Integer) As Integer
    Public Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Integer

    Public Function UserName() As String
        Dim temp As String
        ' GetUserName writes into this 255-space buffer, so it must already be that long before
        ' the call.
        temp = Space(255)
        GetUserName(temp, Len(temp))
        ' The API ends the name with a null character, and Left keeps only what comes before it;
        ' for example, "abc" plus a null and spaces becomes "abc".
        UserName = Left(temp, InStr(1, temp, vbNullChar) - 1)
    End Function

End Module
