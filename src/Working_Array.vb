' Holds module-wide state for the drawing output: the text buffers, the shared color and dimension
' helper instances, and the current color, line, layer and counter numbers, along with output
' location defaults. Any code in the project can read or change these fields, so their values
' persist between calls.
Imports System.Drawing.Color
Imports System.Text
Module Working_Array
    Public strWbuff As New StringBuilder
    Public strWbuffSolid As New StringBuilder
    Public CL As New Jww_Gaihen
    Public JwwColor As New GetJwwRegistColor
    Public JwwSunpo As New GetJwwRegistSunpo
    Public udtColorNo As Integer
    Public udtLineNo As Integer
    ''' <summary>
    ''' The layer group and layer numbers start at 99, while the other counters start at 0.
    ''' </summary>
    Public udtGlayNo As Integer = 99
    Public udtLayNo As Integer = 99
    Public udtDotNo As Integer
    Public udtCnName As Integer
    Public BackColorType As System.Drawing.Color

    Public blnCheckState As Boolean '複線設定テスト用
    Public strFoldName As String    ''２線中央処理 フォルダー名指定用
    ''' <summary>
    ''' Default folder and file name used for output.
    ''' </summary>
    Public strOutPutFoldName As String = "D:\SampleUser\Desktop\"
    Public strFileName As String = "jwc_temp.txt"
    Public udtSunpoColorNo As Integer  '寸法処理の線色・色
    Public udtSnupoTenColorNo As Integer  '寸法処理の点色・色
    Public udtSunpoLineNo As Integer  '寸法処理の線種
    Public udtSunpoColorHikidashiNo As Integer  '寸法線の引き出し先の色番号
    Public udtSunpoCnName As Integer    'レイヤーグループ名のカウンター
    Public udtDotColor As Integer   '図面内点の数　ポリゴン用
    ''' <summary>
    ''' Holds two values, at indexes 0 and 1.
    ''' </summary>
    Public udtdblPoints(1) As Double   'ポリゴン座標用配列
    Public ColorType(10) As System.Drawing.Color
    Public udtlSunpoH As Double  '寸法の高さを内部変数化
End Module
