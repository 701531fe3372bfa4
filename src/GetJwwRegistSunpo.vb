Imports Microsoft.Win32
''' <summary>
''' Jw_cad's dimension settings (寸法設定), read from where Jw_cad keeps them: the registry key
''' HKEY_CURRENT_USER\Software\Jw_cad\Jw_win, one value a setting, named as Jww_Sunpou's fields.
''' </summary>
Public Class GetJwwRegistSunpo
    Public Structure Sunpo_State
        Dim intSENColor As Integer      '線色
        Dim intHIKIDASHIColor As Integer '引出線色
        Dim intMOJINO As Integer        '文字種
        Dim intTENColor As Integer      '点色
        Dim dblTSUKIDASHI As Double     '突き出し寸法
        Dim intShowComma As Integer     '桁毎コンマ 0=表示なし,1=表示
        Dim dblHANARE As Double         '離れ寸法
        Dim Font As String              '寸法フォント
    End Structure

    Public JwwSunpoState As Sunpo_State

    Public Const strJwwKey As String = "Software\Jw_cad\Jw_win"

    ''' <summary>
    ''' True when the key is there and was read; False, with JwwSunpoState as it was, when it is not.
    ''' A value that is missing reads as 0, or as an empty font name.
    ''' </summary>
    Public Function GetSunpo() As Boolean
        Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(strJwwKey)
            If Key Is Nothing Then Return False
            With JwwSunpoState
                .intSENColor = Val(Key.GetValue("SENColor", 0))
                .intHIKIDASHIColor = Val(Key.GetValue("HIKIDASHIColor", 0))
                .intMOJINO = Val(Key.GetValue("MOJINO", 0))
                .intTENColor = Val(Key.GetValue("TENColor", 0))
                .dblTSUKIDASHI = Val(Key.GetValue("TSUKIDASHI", 0))
                .intShowComma = Val(Key.GetValue("ShowComma", 0))
                .dblHANARE = Val(Key.GetValue("HANARE", 0))
                .Font = CStr(Key.GetValue("Font", ""))
            End With
        End Using
        Return True
    End Function
End Class
