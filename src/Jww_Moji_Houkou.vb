''' <summary>
''' Turns a text shape code and a rotation angle into a direction vector string. Moji_Houkou reads
''' the public fields intBairitsu and intKakudo, picks a base index from the shape, moves it one
''' step per 90 degrees of angle, and writes the chosen table entry to strHoukou. It also rewrites
''' -90 and -180 in intKakudo as 270 and 180.
''' </summary>
Friend Class Jww_Moji_Houkou
    Public intKakudo As Short
    Public intBairitsu As Short
    Public strHoukou As String
    Dim strMozi_Hk(3) As String
    Dim intXflag As Short
    Dim intYflag As Short

    Dim intMhk As Short
    Public Sub Moji_Houkou()
        ' Each entry is a direction scaled by 100, and each step to the next index is a further 90
        ' degrees, so adding to the index rotates the vector.
        strMozi_Hk(0) = "100 0"
        strMozi_Hk(1) = "0 100"
        strMozi_Hk(2) = "-100 0"
        strMozi_Hk(3) = "0 -100"

        '文字形状
        If intBairitsu < 0 Then
            intBairitsu = 0
        End If

        Select Case intBairitsu
            Case 0
                intXflag = 1
                intYflag = 1
                intMhk = 0
            Case 1
                intXflag = -1
                intYflag = 1
                intMhk = 0
            Case 2
                intXflag = -1
                intYflag = -1
                intMhk = 2
            Case 3
                intXflag = 1
                intYflag = -1
                intMhk = 2
        End Select

        Select Case intKakudo
            Case -90
                intKakudo = 270
                intMhk = intMhk + 3
                ' Adding 3 is one step back, wrapped into 0..3. Example: intBairitsu 2 gives index
                ' 2, then -90 makes 5, wrapped to 1, so strHoukou is "0 100".
                If intMhk > 3 Then intMhk = intMhk - 4
            Case -180
                intKakudo = 180
                intMhk = intMhk + 2
                If intMhk > 3 Then intMhk = intMhk - 4
            Case 90
                intMhk = intMhk + 1
            Case 180
                intMhk = intMhk + 2
                If intMhk > 3 Then intMhk = intMhk - 4
        End Select

        strHoukou = strMozi_Hk(intMhk)

    End Sub
End Class
