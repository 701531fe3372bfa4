Module jww_sunpou_module
    Structure Jww_Sunpou
        Dim FILE As Short      '不要
        Dim SENSET As Short    '線設定
        '単位系 ：1=m
        '2=cm 'jww(ver6)出力時用
        '3=mm
        '4=km
        '5=kg･cm
        '6=kN
        '7=In
        '8=ft
        Dim SHOUSUUKETA As Short '小数点桁設定
        Dim Unit As Short      '単位系　上記と同じ
        Dim Arrow As Short     '矢印設定 0=なし，1=サイズ法2=固定長法
        Dim MOJINO As Short    '文字設定
        Dim SENColor As Short  '線色
        Dim HIKIDASHIColor As Short '引出線色
        Dim TENColor As Short  '点色
        ''' <summary>
        ''' This flag uses -1 and 0, not the 0 and 1 used by the Show fields.
        ''' </summary>
        Dim HOUKOUMUHOSEI As Short '方向無補正なし=-1,あり=0
        Dim D_2Bytes As Short  '２バイトの場合の甲乙設定　0=ど－ぞ、１＝どうぞう
        Dim CommaSpace As Short '桁毎コンマスペース  0=なし,1=スペース
        Dim Comma2Bytes As Short '２バイトコンマ設定  0=ふつう,1=１／２幅
        Dim TEN2Bytes As Short '２バイトドット設定 0=ふつう,1=１／２幅
        Dim ShowUnit As Short  '単位記号　0=表示なし,1=表示
        Dim ShowR As Short     '先頭R記号 0=表示なし,1=表示
        Dim ShowComma As Short '桁毎コンマ 0=表示なし,1=表示
        Dim ShowZero As Short  '先頭ゼロ 0=なし,1=あり
        Dim AngleUnit As Short '角度単位　0=10分法 1=60分法
        Dim HANARE As Double    '離れ寸法
        Dim TSUKIDASHI As Double '突き出し寸法
        Dim ArrowLength As Double  '矢印長
        Dim ArrowAngle As Double  '矢印角度
        Dim GYAKUDE As Double  '逆出し寸法
        Dim HIKIDASHI1 As Double '引出線1
        Dim SUNPOSEN1 As Double '寸法線1
        Dim HIKIDASHI2 As Double '引出線2
        Dim SUNPOSEN2 As Double '寸法線2
        Dim HIKIDASHI3 As Double '引出線3
        Dim KAKUDOHOJI As Short '角度の表示桁
        Dim DEGKETA As Short   '度の表示桁
        Dim [Object] As Short          '対象	(0=両端,1=片方)
        Dim HENKOU As Short    '公差         (0=なし,1=あり)
        '９つの公差設定右側が加算される
        Dim ValueK0 As Double '公差0
        Dim ValueK1 As Double '公差1
        Dim ValueK2 As Double '公差2
        Dim ValueK3 As Double '公差3
        Dim ValueK4 As Double '公差4
        Dim ValueK5 As Double '公差5
        Dim ValueK6 As Double '公差6
        Dim ValueK7 As Double '公差7
        Dim ValueK8 As Double '公差8
        Dim ValueK9 As Double '公差9

        ''' <summary>
        ''' Code 2 snaps values by the table below, so 0.006 becomes 0.005 and 0.012 becomes 0.01.
        ''' </summary>
        Dim KETASHORI As Short '寸法の桁処理  0=強制丸め
        '1=強制カット
        '2=ちゃらちゃら化
        'a≦0.003999...  ･･･   0
        '0.004≦a≦0.007999...   ･･･ 0.005
        '0.008≦a≦0.0149999...   ･･･  0.01
        '0.015≦a≦0.049999...   ･･･  0.02
        '3=官庁 (4.149⇒4.20)
        Dim S_HENKOU As Short  '寸法用変更桁
        Dim Font As String    '寸法フォント
    End Structure

End Module
