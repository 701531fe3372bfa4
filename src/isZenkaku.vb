''' <summary>
''' True when the Shift_JIS byte count differs from the character count, as it does for full-width
''' text.
''' </summary>
Module isZenkaku

    Public Function IsZenkaku(Value As String) As Boolean

        ' バイト数を取得
        Dim byteLength As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Value)

        ' 文字列長とバイト数が異なれば全角混じり（と判断）
        Return (Len(Value) <> byteLength)

    End Function

End Module
