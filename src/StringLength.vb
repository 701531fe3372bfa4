' Estimates the drawn width of text that mixes full-width and half-width characters, from a
' character width and a spacing that are both passed as numeric text.
Imports VB = Microsoft.VisualBasic
Module StringLength
    '============================================================
    '機能:全角、半角混じりの文字列の幅を返します
    '============================================================
    'データ項目  :   内容
    'strString    :   チェックする文字列
    '============================================================
    Public Function Moji_Wide(ByVal strString As String, ByVal str_hcw As String, ByVal str_hcd As String) As Double
        Dim dblWide As Double   '文字数カウント
        Dim intM_Len As Long    '全角、半角混じりの文字列の長さ
        Dim strChar As String   '１文字着目する文字
        Dim i As Long
        intM_Len = Len(strString)

        ' A full-width character adds str_hcw plus str_hcd, and a half-width one adds half of
        ' each. Val turns text that is not numeric into 0. Example: "aあ" with "4" and "1" gives 2
        ' + 0.5 for "a", then 4 for the last character "あ", so 6.5.
        For i = 1 To intM_Len
            strChar = Mid(strString, i, 1)
            Select Case strChar
                Case vbCr '改行時は文字幅に加算しない
                Case vbLf '改行時は文字幅に加算しない
                Case vbTab '文字ピッチ時は文字幅に加算しない
                ' The backslash is always counted as half-width, whatever the wide conversion
                ' gives for it.
                Case "\"
                    dblWide = Val(str_hcw) / 2 + dblWide
                    ' No spacing is added after the final position of the string.
                    If i <> intM_Len Then
                        dblWide = Val(str_hcd) / 2 + dblWide
                    End If
                Case Else
                    ' A character counts as full-width when converting it to wide leaves it
                    ' unchanged.
                    If strChar = StrConv(strChar, VbStrConv.Wide) Then
                        '全角の場合
                        '文字数を２倍する
                        dblWide = Val(str_hcw) + dblWide
                        If i <> intM_Len Then
                            dblWide = Val(str_hcd) + dblWide
                        End If
                    Else
                        '半角の場合
                        dblWide = Val(str_hcw) / 2 + dblWide
                        If i <> intM_Len Then
                            dblWide = Val(str_hcd) / 2 + dblWide
                        End If
                    End If
            End Select
        Next i
        Moji_Wide = dblWide
    End Function
End Module
