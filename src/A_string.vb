''' <summary>
''' Shared helpers that cut leading, middle or trailing text with 1-based positions over
''' String.Substring, returning whatever text exists when a request runs past the end.
''' </summary>
Public Class A_string
    '１〜iLength文字目までを取り出し(iLength<=文字列長)
    Public Shared Function Left(stTarget As String, iLength As Integer) As String
        If iLength <= stTarget.Length Then
            Return stTarget.Substring(0, iLength)
        Else
            Return stTarget
        End If
    End Function

    ' iStart文字目以降をすべて取り出し(iStart<=文字列長)
    Public Shared Function Mid(stTarget As String, iStart As Integer) As String
        ' Shifts the 1-based start to Substring's 0-based index; a start below 1 makes Substring
        ' throw.
        If iStart <= stTarget.Length Then
            Return stTarget.Substring(iStart - 1)
        Else
            Return String.Empty
        End If
    End Function

    ' iStart文字目以降をiLength文字取り出し(iStart<=文字列長、iLength<=取り出し位置から最後までの文字数)
    Public Shared Function Mid(stTarget As String, iStart As Integer, iLength As Integer) As String
        If iStart <= stTarget.Length Then
            ' For "abcde", start 4 and length 5 give 8 > 5, so only "de" is returned.
            If iStart + iLength - 1 <= stTarget.Length Then
                Return stTarget.Substring(iStart - 1, iLength)
            Else
                Return stTarget.Substring(iStart - 1)
            End If
        Else
            Return String.Empty
        End If
    End Function

    '右からiLength個の文字数を取り出し(iLength <= 文字列長)
    Public Shared Function Right(stTarget As String, iLength As Integer) As String
        ' For "abcde" and length 2, Substring(3) yields "de".
        If iLength <= stTarget.Length Then
            Return stTarget.Substring(stTarget.Length - iLength)
        Else
            Return stTarget
        End If
    End Function


End Class
