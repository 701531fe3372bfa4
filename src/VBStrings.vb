''' <summary>
''' Provides 1-based Left, Mid and Right helpers that return a shorter result, rather than throwing,
''' when the requested length runs past the string. It also provides a Shift_JIS byte count. Split2
''' uses Mid to cut its pieces.
''' </summary>
Public Class VBStrings

    Public Shared Function Left(ByVal stTarget As String, _
                                ByVal iLength As Integer) As String

        If iLength <= stTarget.Length Then
            '引数iLengthが文字列の長さ以下なら左からiLength分の文字列を返す
            Return stTarget.Substring(0, iLength)
        Else
            'そうでないときは文字列全体を返す
            Return stTarget
        End If

    End Function

    '開始位置指定のみ
    Public Shared Function Mid(ByVal stTarget As String, _
                               ByVal iStart As Integer) As String

        ' iStart is 1-based. Mid("abc", 3) returns "c", and Mid("abc", 4) returns an empty string.
        If iStart <= stTarget.Length Then
            'iStartが文字列の長さ以下なら、iStart番目から終わりまでの文字列を返す
            Return stTarget.Substring(iStart - 1)
        Else
            '文字列の長さより大きければ、null文字を返す
            Return String.Empty
        End If

    End Function

    '開始位置と長さ指定
    Public Shared Function Mid(ByVal stTarget As String, _
                               ByVal iStart As Integer, _
                               ByVal iLength As Integer) As String

        '引数iStartが文字列の長さ以下ならば
        If iStart <= stTarget.Length Then

            'iStartからiLengthの長さの文字列を返す
            If iStart + iLength - 1 <= stTarget.Length Then
                ' Mid("abcde", 2, 3) checks 2+3-1 = 4 against 5 and returns "bcd". Mid("abcde", 4,
                ' 5) checks 8 against 5, so it falls to the branch below and returns "de".
                Return stTarget.Substring(iStart - 1, iLength)
            Else
                Return stTarget.Substring(iStart - 1)
            End If

        Else
            'iStartが文字列の長さより大きければ、null文字列を返す
            Return String.Empty
        End If

    End Function

    Public Shared Function Right(ByVal stTarget As String, _
                                 ByVal iLength As Integer) As String

        ' Right("abcde", 2) takes Substring(3) and returns "de".
        If iLength <= stTarget.Length Then
            '引数iLengthが文字列の長さ以下なら右からiLength分の文字列を返す
            Return stTarget.Substring(stTarget.Length - iLength)
        Else
            'そうでないときは文字列全体を返す
            Return stTarget
        End If

    End Function

    Public Shared Function LenB(ByVal stTarget As String) As Integer

        ' In Shift_JIS, half-width ASCII takes one byte and full-width characters take two, so
        ' this count can exceed the character length.
        Dim iByteCount As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)

        Return iByteCount

    End Function

End Class
