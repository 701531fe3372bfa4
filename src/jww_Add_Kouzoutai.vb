''' <summary>
''' Declares plain value structures for drawing data: a beam's size, level and label, plus records
''' for points, marked points, lines, circles, arcs, ellipses, elliptical arcs, font settings and 2D
''' coordinates. Every shape record starts with Byte fields lg and ly and carries a Byte color,
''' followed by Double coordinates, and the line and curve records add lw as Short. Enko, Daen and
''' Daenko list the same fields yet are distinct types, so copying between them must go field by
''' field. No methods act on them here, and as structures they are copied on assignment and when
''' passed ByVal.
''' </summary>
Module jww_Add_Kouzoutai
    '=========================================================================
    Structure beam
        Dim dblWide As Double           '幅
        Dim dblHeight As Double          '高さ
        Dim dblLevel As Double          'レベル
        Dim strName As String           '設計条件文字
    End Structure
    '=========================================================================
    Structure Ten_Mark
        ''' <summary>
        ''' lg and ly are Byte, so they hold only 0 to 255, and converting a larger value into them
        ''' raises an overflow.
        ''' </summary>
        Dim lg As Byte
        Dim ly As Byte
        ''' <summary>
        ''' Here ty is Short, while in Sen, En and the arc records it is Byte, so copying it across
        ''' needs a narrowing conversion.
        ''' </summary>
        Dim ty As Short
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        ''' <summary>
        ''' kaku is Short and holds whole numbers only, unlike the Double S_kaku and E_kaku of the
        ''' arc records.
        ''' </summary>
        Dim kaku As Short
    End Structure
    '=========================================================================
    Structure Ten
        Dim lg As Byte
        Dim ly As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
    End Structure
    '=========================================================================
    Structure Sen
        Dim lg As Byte
        Dim ly As Byte
        Dim ty As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        Dim x2 As Double
        Dim y2 As Double
        Dim lw As Short
    End Structure
    '=========================================================================
    Structure En
        Dim lg As Byte
        Dim ly As Byte
        Dim ty As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        Dim hankei As Double
        Dim lw As Short
    End Structure
    '=========================================================================
    Structure Enko
        Dim lg As Byte
        Dim ly As Byte
        Dim ty As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        Dim hankei As Double
        Dim S_kaku As Double
        Dim E_kaku As Double
        Dim Henpei As Double
        Dim Katamuki As Double
        Dim lw As Short
    End Structure
    '=========================================================================
    Structure Daen
        Dim lg As Byte
        Dim ly As Byte
        Dim ty As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        Dim hankei As Double
        Dim S_kaku As Double
        Dim E_kaku As Double
        Dim Henpei As Double
        Dim Katamuki As Double
        Dim lw As Short
    End Structure
    '=========================================================================
    Structure Daenko
        Dim lg As Byte
        Dim ly As Byte
        Dim ty As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        Dim hankei As Double
        Dim S_kaku As Double
        Dim E_kaku As Double
        Dim Henpei As Double
        Dim Katamuki As Double
        Dim lw As Short
    End Structure
    '=========================================================================
    '2004.02.10
    Structure Moji_Array
        ''' <summary>
        ''' A new Moji_Array leaves strFont as Nothing and Type as 0 until they are assigned.
        ''' </summary>
        Dim strFont As String   'フォント名
        Dim Type As Short             '文字タイプ
    End Structure
    '=========================================================================
    Structure Point
        Dim dblX As Double      '点のX座標
        Dim dblY As Double      '点のY座標
    End Structure
End Module
