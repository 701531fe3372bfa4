''' <summary>
''' Splits a string on a delimiter and returns the pieces, treating a run of delimiters as a single
''' one. A leading delimiter still gives an empty first piece, and a trailing one an empty last
''' piece.
''' </summary>
Module Split2

    Public Function Split2(ByVal strSrc As String, _
                           ByVal strDelimiter As String) As String()
        Dim iFind As Integer
        Dim iResIdx As Integer = 0
        Dim iPos As Integer = 1

        Dim strRes() As String
        Do
            '区切り文字を見つける
            iFind = InStr(iPos, strSrc, strDelimiter)
            '戻り値の配列を増やす
            ReDim Preserve strRes(iResIdx)
            If iFind = 0 Then
                '区切り文字が見つからなかった場合
                strRes(iResIdx) = VBStrings.Mid(strSrc, iPos)
            Else
                '区切り文字が見つかった場合
                strRes(iResIdx) = VBStrings.Mid(strSrc, iPos, iFind - iPos)
                '区切り文字の数を数える
                iResIdx += 1
                iPos = iFind + 1
                ' Skips delimiters directly after the match, so "a,,b" gives "a" and "b" with no
                ' empty piece between.
                While Mid(strSrc, iPos, 1) = strDelimiter
                    iPos += 1
                End While
            End If
        Loop While iFind <> 0
        Split2 = strRes
    End Function

End Module
