Imports Microsoft.Win32
''' <summary>
''' Jw_cad's screen colours 0 to 9, read from the registry key HKEY_CURRENT_USER\Software\Jw_cad\Jw_win
''' (values Color00 to Color09, each a COLORREF DWORD: red in the low byte, blue in the high).
''' </summary>
Public Class GetJwwRegistColor
    ''' <summary>Each colour as the hex text Hex() writes of its COLORREF: "FF8000" is blue FF, green 80, red 00.</summary>
    Public Structure Color_Type
        Dim strColor00 As String
        Dim strColor01 As String
        Dim strColor02 As String
        Dim strColor03 As String
        Dim strColor04 As String
        Dim strColor05 As String
        Dim strColor06 As String
        Dim strColor07 As String
        Dim strColor08 As String
        Dim strColor09 As String
    End Structure

    Public JwwColorType As Color_Type

    ''' <summary>
    ''' True when the key is there and was read; False, with JwwColorType as it was, when it is not.
    ''' </summary>
    Public Function GetColor() As Boolean
        Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(GetJwwRegistSunpo.strJwwKey)
            If Key Is Nothing Then Return False
            With JwwColorType
                .strColor00 = Hex(Key.GetValue("Color00", 0))
                .strColor01 = Hex(Key.GetValue("Color01", 0))
                .strColor02 = Hex(Key.GetValue("Color02", 0))
                .strColor03 = Hex(Key.GetValue("Color03", 0))
                .strColor04 = Hex(Key.GetValue("Color04", 0))
                .strColor05 = Hex(Key.GetValue("Color05", 0))
                .strColor06 = Hex(Key.GetValue("Color06", 0))
                .strColor07 = Hex(Key.GetValue("Color07", 0))
                .strColor08 = Hex(Key.GetValue("Color08", 0))
                .strColor09 = Hex(Key.GetValue("Color09", 0))
            End With
        End Using
        Return True
    End Function
End Class
