''' <summary>
''' Offers 1-based substring helpers like the classic Left, Mid and Right functions, clamping an
''' oversized length to the string's end instead of throwing.
''' </summary>
Public Class XString

    Public Shared Function Left(ByVal stTarget As String, ByVal iLength As Integer) As String

        If iLength > stTarget.Length Then
            Return stTarget
        Else
            Return stTarget.Substring(0, iLength)
        End If

    End Function

    ''' <summary>
    ''' iStart is 1-based, so Mid("abcde", 2) gives "bcde"; a start past the end gives an empty
    ''' string.
    ''' </summary>
    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer) As String

        If iStart <= stTarget.Length Then
            Return stTarget.Substring(iStart - 1)
        Else
            Return String.Empty
        End If

    End Function

    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer, ByVal iLength As Integer) As String

        If iStart <= stTarget.Length Then
            ' Mid("abcde", 4, 5): 4+5-1=8 exceeds 5, so the rest, "de", is returned.
            If iStart + iLength - 1 <= stTarget.Length Then
                Return stTarget.Substring(iStart - 1, iLength)
            Else
                Return stTarget.Substring(iStart - 1)
            End If
        Else
            Return String.Empty
        End If

    End Function

    Public Shared Function Right(ByVal stTarget As String, ByVal iLength As Integer) As String

        If iLength > stTarget.Length Then
            Return stTarget
        Else
            ' Right("abcde", 2) starts at index 3, giving "de".
            Return stTarget.Substring(stTarget.Length - iLength)
        End If

    End Function

End Class
