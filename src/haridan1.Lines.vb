' Appends one section's drawing commands to the shared builder Write_Data_Sen, in a fixed order.
' First it emits outline segments through Write_Data_Set_Sen, then leader segments from the
' dblHikidashi arrays, then step-direction segments, and last, only when Check2 is ticked, an
' "lc10" colour record followed by "sl" polygon records. Which point pairs are emitted is chosen
' by blnSurabu_Dansa, blnSurabu_Hazure and the numeric values of several text boxes. The routine
' only reads the coordinate arrays and flags, so they must already hold the current geometry when
' it runs. Nothing is cleared here: each call adds to whatever text the builder already holds.
Imports System.Text.StringBuilder

Partial Friend Class haridan1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Emits in this order: outline segments, leader segments, step segments, then the optional
    ''' fill block; output readers see the records in that sequence.
    ''' </summary>
    Sub All_Write_Data_Set_Sen() '全体の描画文字列にデータを追加
        ' This local is set to the same StringBuilder object as Write_Data_Sen. Every Append below
        ' therefore grows that shared builder, not a private copy.
        Dim Write_Datas As System.Text.StringBuilder
        Dim i, ii As Short

        '２－１－１．横線
        Write_Datas = Write_Data_Sen

        ' In each call the second and third arguments are row indices into a two-column array, and
        ' the sl records below read those same arrays as (row, 0) and (row, 1) pairs. The next two
        ' arguments are combo selections converted with CShort, so an unselected combo passes -1.
        ' The last argument is 0 for these outline calls and 1 for the leader calls.
        Write_Datas.Append(Write_Data_Set_Sen(dblKizyun_Sen, 0, 1, CShort(ComboBox40.SelectedIndex), CShort(ComboBox50.SelectedIndex), 0)) 'クリアランス芯心
        ' With blnSurabu_Dansa set, the dblSurabu_Upper edge is routed 0→2→3→1 in three pieces
        ' instead of the single 0→1 segment, so rows 2 and 3 must be filled.
        If blnSurabu_Dansa = True Then
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Upper, 0, 2, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Upper, 2, 3, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Upper, 3, 1, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
        Else
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Upper, 0, 1, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
        End If
        ' With blnSurabu_Hazure set, dblSurabu_Lower adds a 4→5→2 path before the 2→3 segment, so
        ' that array must have at least rows 0 to 5. Otherwise only 0-1 and 2-3 are drawn.
        If blnSurabu_Hazure = True Then
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Lower, 0, 1, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Lower, 4, 5, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Lower, 5, 2, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Lower, 2, 3, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
        Else
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Lower, 0, 1, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
            Write_Datas.Append(Write_Data_Set_Sen(dblSurabu_Lower, 2, 3, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) 'スラブ
        End If
        ' The first four calls walk the cycle 0→2→3→1→0. The last two, 0-3 and 1-2, join the
        ' opposite corners of that cycle, giving six segments for dblKouzouHari.
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouHari, 0, 2, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造小梁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouHari, 2, 3, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造小梁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouHari, 3, 1, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造小梁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouHari, 1, 0, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造小梁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouHari, 0, 3, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造小梁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouHari, 1, 2, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造小梁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblHariShiage, 0, 1, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) '梁仕上
        ' Val turns blank or non-numeric text into 0, so an empty TextBox23 takes the single 1→2
        ' branch. Any non-zero value splits that edge into 1→4 and 5→2, leaving a gap between rows
        ' 4 and 5. The sl block further down branches on the same test.
        If Val(TextBox23.Text) = 0 Then
            Write_Datas.Append(Write_Data_Set_Sen(dblHariShiage, 1, 2, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) '梁仕上
        Else
            Write_Datas.Append(Write_Data_Set_Sen(dblHariShiage, 1, 4, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) '梁仕上
            Write_Datas.Append(Write_Data_Set_Sen(dblHariShiage, 5, 2, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) '梁仕上
        End If
        Write_Datas.Append(Write_Data_Set_Sen(dblHariShiage, 2, 3, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) '梁仕上
        ' dblKouzouKabe and dblKabeShiage each contribute only the two separate segments 0-1 and
        ' 2-3, not a closed outline.
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouKabe, 0, 1, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造壁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKouzouKabe, 2, 3, CShort(ComboBox42.SelectedIndex), CShort(ComboBox52.SelectedIndex), 0)) '構造壁寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKabeShiage, 0, 1, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) '壁仕上寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblKabeShiage, 2, 3, CShort(ComboBox41.SelectedIndex), CShort(ComboBox51.SelectedIndex), 0)) '壁仕上寸法
        ' The three calls close the triangle 0→1→2→0 for dblFL_Mark.
        Write_Datas.Append(Write_Data_Set_Sen(dblFL_Mark, 0, 1, CShort(ComboBox43.SelectedIndex), CShort(ComboBox53.SelectedIndex), 0)) 'FL MARK寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblFL_Mark, 1, 2, CShort(ComboBox43.SelectedIndex), CShort(ComboBox53.SelectedIndex), 0)) 'FL MARK寸法
        Write_Datas.Append(Write_Data_Set_Sen(dblFL_Mark, 2, 0, CShort(ComboBox43.SelectedIndex), CShort(ComboBox53.SelectedIndex), 0)) 'FL MARK寸法

        '------------------------------------------------------------
        '引き出し線
        '１－１
        If blnSurabu_Dansa = False Then
            ' Without blnSurabu_Dansa the leader loop starts at row 6, so the special cases for
            ' pairs 0, 2 and 4 below are never reached. With it, the loop starts at row 0.
            i = 6
        Else
            i = 0
        End If
        ' UBound on a two-dimensional array returns the upper bound of the first dimension, so the
        ' loop visits row pairs (0,1), (2,3) and so on. For example, UBound = 7 gives ii = 0, 2,
        ' 4, 6. A single-row array (UBound = 0) runs no iterations, and an odd final row is left
        ' unpaired.
        For ii = i To UBound(dblHikidashi_0) - 1 Step 2
            Select Case ii
                Case 0
                    ' Pair 0 is drawn only when strMoji(0) reads as a non-zero number. Its colour
                    ' and type arguments are the shared leader values minus one, and its flag is
                    ' 1.
                    If Val(strMoji(ii)) = 0 Then
                    Else
                        Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_0, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
                        ' When blnSurabu_Hazure is off, Case 2 below draws nothing, so pair (2,3)
                        ' is emitted here instead, and only if pair 0 was drawn. When it is on,
                        ' pair (2,3) comes from Case 2 whatever strMoji(0) holds.
                        If blnSurabu_Hazure = False Then
                            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_0, 2, 3, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
                        End If
                    End If
                ' Pairs 2 and 4 depend on blnSurabu_Hazure alone. Every other even row from the
                ' start index onward falls to Case Else and is always drawn.
                Case 2, 4
                    If blnSurabu_Hazure = True Then
                        Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_0, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
                    End If
                Case Else
                    Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_0, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
            End Select
        Next ii
        For ii = 0 To UBound(dblHikidashi_1) - 1 Step 2
            ' The test does not change inside the loop, so dblHikidashi_1 is either emitted whole
            ' or not at all. It is skipped only when both TextBox3 and TextBox4 read as zero.
            ' `And` evaluates both Val calls.
            If Val(TextBox3.Text) = 0 And Val(TextBox4.Text) = 0 Then
                Exit For
            End If
            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_1, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
        Next ii
        ' dblHikidashi_2 through dblHikidashi_7 are emitted unconditionally, pair by pair, with
        ' the same leader colour, type and flag.
        For ii = 0 To UBound(dblHikidashi_2) - 1 Step 2
            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_2, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
        Next ii
        For ii = 0 To UBound(dblHikidashi_3) - 1 Step 2
            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_3, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
        Next ii
        For ii = 0 To UBound(dblHikidashi_4) - 1 Step 2
            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_4, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
        Next ii
        For ii = 0 To UBound(dblHikidashi_5) - 1 Step 2
            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_5, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
        Next ii
        For ii = 0 To UBound(dblHikidashi_6) - 1 Step 2
            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_6, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
        Next ii
        For ii = 0 To UBound(dblHikidashi_7) - 1 Step 2
            Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_7, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
        Next ii
        ' dblHikidashi_8 is emitted only when TextBox25 reads as non-zero, blank counting as zero.
        If Val(TextBox25.Text) <> 0 Then
            For ii = 0 To UBound(dblHikidashi_8) - 1 Step 2
                Write_Datas.Append(Write_Data_Set_Sen(dblHikidashi_8, ii, ii + 1, Sunpou.HIKIDASHIColor - 1, CL.glt - 1, 1)) '引き出し線部分
            Next ii
        End If
        '---------------------------------------------------------------------------------------------
        '2.段差位置
        For ii = 0 To UBound(dblHozyosen_Left) - 1 Step 2
            ' The step-direction segments use CL.glc minus one and the literal 8 as their colour
            ' and type arguments, and flag 0. The same pairing rule as the leader loops applies to
            ' dblHozyosen_Left and dblHozyosen_Right.
            Write_Datas.Append(Write_Data_Set_Sen(dblHozyosen_Left, ii, ii + 1, CL.glc - 1, 8, 0)) '左段差の方向
        Next ii
        For ii = 0 To UBound(dblHozyosen_Right) - 1 Step 2
            Write_Datas.Append(Write_Data_Set_Sen(dblHozyosen_Right, ii, ii + 1, CL.glc - 1, 8, 0)) '右上段差の方向
        Next ii

        ' The fill block is written only when Check2 is fully checked; the Indeterminate state
        ' counts as off. It starts with one "lc10" record, then the polygon records.
        If Check2.CheckState = CheckState.Checked Then
            Write_Datas.Append("lc10 ")
            ' ToWin32 turns the PictureBox1 background colour into the integer Win32 form, with
            ' red in the low byte. The sl records that follow are written after this colour
            ' record. Like every CStr below, the number is formatted with the current culture.
            Write_Datas.Append(CStr(System.Drawing.ColorTranslator.ToWin32(PictureBox1.BackColor)))
            Write_Datas.Append(vbNewLine)
            'SL１－２
            If blnSurabu_Dansa = False Then
                ' Each "sl" record is one line of space-separated coordinates, x then y per point.
                ' Without a step, one four-point record goes around Upper(0), Upper(1), Lower(1),
                ' Lower(0).
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblSurabu_Upper(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(0, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(0, 1)))
                Write_Datas.Append(vbNewLine)
            Else
                'SL１－２
                If blnSurabu_Hazure = True Then
                    ' In the blnSurabu_Hazure case, the first record joins Upper(0), Upper(2),
                    ' Lower(5) and Lower(0). Rows 2 and 5 are the break points that the outline
                    ' section routed through.
                    Write_Datas.Append("sl ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(0, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(0, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(5, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(5, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(0, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(0, 1)))
                    Write_Datas.Append(vbNewLine)
                    ' This record lists three points, six numbers: Upper(2), Lower(2) and
                    ' Lower(5). Code that parses sl lines must accept records of other than four
                    ' points.
                    Write_Datas.Append("sl ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(2, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(2, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(5, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(5, 1)))
                    Write_Datas.Append(vbNewLine)
                Else
                    ' Without blnSurabu_Hazure, dblHariShiage(0) takes the place of Lower(5) as
                    ' the corner. So this branch reads the dblHariShiage array, which must already
                    ' be filled.
                    Write_Datas.Append("sl ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(0, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(0, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblHariShiage(0, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblHariShiage(0, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(0, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(0, 1)))
                    Write_Datas.Append(vbNewLine)
                    ' This is again a three-point record, closing Upper(2), Lower(2) and
                    ' dblHariShiage(0).
                    Write_Datas.Append("sl ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Upper(2, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(2, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblSurabu_Lower(2, 1)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblHariShiage(0, 0)))
                    Write_Datas.Append(" ")
                    Write_Datas.Append(CStr(dblHariShiage(0, 1)))
                    Write_Datas.Append(vbNewLine)
                End If
                ' The two records after the inner branch are written for every stepped case. They
                ' cover the part between Upper rows 2, 3 and 1 and Lower rows 2 and 3.
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblSurabu_Upper(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(2, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(3, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(3, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(2, 1)))
                Write_Datas.Append(vbNewLine)
                ' The point order here is Upper(3), Upper(1), Lower(3), Lower(2). It is written as
                ' given; the consumer receives the points in this sequence.
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblSurabu_Upper(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(3, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Upper(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(3, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblSurabu_Lower(2, 1)))
                Write_Datas.Append(vbNewLine)
            End If
            ' This repeats the TextBox23 test from the outline section, so the fill matches the
            ' drawn edges. When the value is zero, there is one quadrilateral each for
            ' dblHariShiage rows 0 to 3 and dblKabeShiage rows 0 to 3.
            If Val(TextBox23.Text) = 0 Then
                'SL１－３
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblHariShiage(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(0, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(2, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(3, 1)))
                Write_Datas.Append(vbNewLine)
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblKabeShiage(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(0, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(2, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(3, 1)))
                Write_Datas.Append(vbNewLine)
            Else
                'SL１－３
                Write_Datas.Append("sl ")
                ' When TextBox23 is non-zero, four records are built from dblHariShiage,
                ' dblHarisokoSolid and dblKabeShiage. In that case dblHarisokoSolid must have at
                ' least rows 0 to 3.
                Write_Datas.Append(CStr(dblHariShiage(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(0, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(2, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(3, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(3, 1)))
                Write_Datas.Append(vbNewLine)
                ' The second record runs from dblHarisokoSolid(2) through dblHariShiage(1) and
                ' dblKabeShiage(0) to dblHarisokoSolid(0).
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblHarisokoSolid(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(2, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(0, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(0, 1)))
                Write_Datas.Append(vbNewLine)
                ' The third record runs from dblHarisokoSolid(1) through dblKabeShiage(3) and
                ' dblHariShiage(2) to dblHarisokoSolid(3).
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblHarisokoSolid(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(3, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHariShiage(2, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(3, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(3, 1)))
                Write_Datas.Append(vbNewLine)
                ' The last record joins dblHarisokoSolid rows 0 and 1 with dblKabeShiage rows 1
                ' and 2.
                Write_Datas.Append("sl ")
                Write_Datas.Append(CStr(dblHarisokoSolid(0, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(0, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(1, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(2, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblKabeShiage(2, 1)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(1, 0)))
                Write_Datas.Append(" ")
                Write_Datas.Append(CStr(dblHarisokoSolid(1, 1)))
                Write_Datas.Append(vbNewLine)
            End If
        End If
        ' This only drops the local reference. Write_Data_Sen keeps all the text appended above
        ' for whatever reads it next.
        Write_Datas = Nothing
    End Sub

End Class
