' Builds every point and label position the form draws, in one pass. Each value is an offset from
' CL.Kiten_X and CL.Kiten_Y, made from numbers that Val reads out of strState and
' strHaridan_2_State. Results go into form-level arrays whose rows are points, with column 0 as x
' and column 1 as y. Outlines are built first, then the dimension arrays dblTen_0 to dblTen_8,
' then the extension arrays dblHikidashi_0 to dblHikidashi_8 that read them, then label text and
' label anchors. Because later arrays copy earlier ones, statement order matters. The finished set
' is then mirrored if Combo2 asks for it, and after that rotated if Combo3 asks for it.
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class haridan1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Run this after strState, strHaridan_2_State and the text boxes hold current input. It writes
    ''' only form-level arrays and the flags blnSurabu_Dansa and blnSurabu_Hazure. Val turns empty
    ''' or non-numeric text into 0 and stops at the first character it cannot read, so the text
    ''' 1,200 counts as 1. Parsing here never raises an error.
    ''' </summary>
    Sub Coordinates_Data_Set()

        '基準線
        dblKizyun_Sen(0, 0) = CL.Kiten_X - Val(strHaridan_2_State(0, 0)) - Val(strHaridan_2_State(0, 1))
        ' Both ends of dblKizyun_Sen lie on y = CL.Kiten_Y. The left end is strHaridan_2_State(0,
        ' 0) further left than dblSurabu_Upper(0, 0). Example: with Kiten_X = 1000,
        ' strHaridan_2_State(0, 0) = 200 and (0, 1) = 150, the left end is at x = 650, while
        ' dblSurabu_Upper(0, 0) is at 850.
        dblKizyun_Sen(0, 1) = CL.Kiten_Y

        ' The right end is strHaridan_2_State(0, 7) further right than dblSurabu_Upper(1, 0),
        ' whose x is the same sum without that last term.
        dblKizyun_Sen(1, 0) = CL.Kiten_X + Val(strState(0, 2)) + Val(strState(0, 4)) + Val(strHaridan_2_State(0, 6)) + Val(strHaridan_2_State(0, 7))
        dblKizyun_Sen(1, 1) = CL.Kiten_Y

        '箆上端線
        dblSurabu_Upper(0, 0) = CL.Kiten_X - Val(strHaridan_2_State(0, 1))
        ' Points 0 and 1 reduce Kiten_Y by strState(0, 8) on the left and by strState(0, 10) on
        ' the right, so the two ends can sit at different y values.
        dblSurabu_Upper(0, 1) = CL.Kiten_Y - Val(strState(0, 8))

        dblSurabu_Upper(1, 0) = CL.Kiten_X + Val(strState(0, 2)) + Val(strState(0, 4)) + Val(strHaridan_2_State(0, 6))
        dblSurabu_Upper(1, 1) = CL.Kiten_Y - Val(strState(0, 10))

        ' The two texts are compared as strings, so 100 and 100.0 count as different. When they
        ' differ, points 2 and 3 make a vertical step at x = Kiten_X + strState(0, 0) joining the
        ' two y levels, and blnSurabu_Dansa is set. When the texts are equal, points 2 and 3 are
        ' not written and keep whatever they held before.
        If TextBox8.Text <> TextBox10.Text Then
            dblSurabu_Upper(2, 0) = CL.Kiten_X + Val(strState(0, 0))
            dblSurabu_Upper(2, 1) = CL.Kiten_Y - Val(strState(0, 8))

            dblSurabu_Upper(3, 0) = dblSurabu_Upper(2, 0)
            dblSurabu_Upper(3, 1) = CL.Kiten_Y - Val(strState(0, 10))

            blnSurabu_Dansa = True
        Else
            blnSurabu_Dansa = False
        End If


        '箆下度線
        dblSurabu_Lower(0, 0) = dblSurabu_Upper(0, 0)
        ' Point 0 reuses the x of dblSurabu_Upper(0, 0) with y reduced by strState(0, 9), so
        ' dblSurabu_Upper must be filled first. dblHozyosen_Left later joins these two points.
        dblSurabu_Lower(0, 1) = dblSurabu_Upper(0, 1) - Val(strState(0, 9))

        ' Point 1 keeps point 0's y and moves to x = Kiten_X - strState(0, 3). That is the same x
        ' that dblHariShiage(1, 0) gets later.
        dblSurabu_Lower(1, 0) = CL.Kiten_X - Val(strState(0, 3))
        dblSurabu_Lower(1, 1) = dblSurabu_Lower(0, 1)

        ' The shape depends on whether strState(0, 0) + strState(0, 1) is greater than strState(0,
        ' 2) + strState(0, 4). Example: 300 + 200 = 500 against 350 + 100 = 450 takes this branch.
        ' Point 2 goes to Kiten_X + 500 and point 4 to Kiten_X + 450 on point 1's y. Point 5 goes
        ' to 450 + (500 - 450) = Kiten_X + 500, straight under point 2. Equal sums take the Else
        ' branch because the test is strict.
        If Val(strState(0, 0)) + Val(strState(0, 1)) > Val(strState(0, 2)) + Val(strState(0, 4)) Then
            dblSurabu_Lower(2, 0) = CL.Kiten_X + Val(strState(0, 0)) + Val(strState(0, 1))

            dblSurabu_Lower(4, 0) = CL.Kiten_X + Val(strState(0, 2)) + Val(strState(0, 4))
            dblSurabu_Lower(4, 1) = dblSurabu_Lower(1, 1)

            dblSurabu_Lower(5, 0) = dblSurabu_Lower(4, 0) + (Val(strState(0, 0)) + Val(strState(0, 1)) - Val(strState(0, 2)) - Val(strState(0, 4)))
            dblSurabu_Lower(5, 1) = dblSurabu_Lower(4, 1)

            ' Points 4 and 5 are written only in this branch; in the Else branch they keep earlier
            ' values. blnSurabu_Hazure records which branch ran, and the dblHariShiage(3, 1)
            ' choice below reads it.
            blnSurabu_Hazure = True
        Else
            dblSurabu_Lower(2, 0) = CL.Kiten_X + Val(strState(0, 2)) + Val(strState(0, 4))

            blnSurabu_Hazure = False
        End If

        ' Both branches share this: point 2's y is Kiten_Y - strState(0, 10) - strState(0, 11).
        ' Point 3 repeats that y at the right-end x that dblSurabu_Upper(1, 0) also uses.
        dblSurabu_Lower(2, 1) = CL.Kiten_Y - Val(strState(0, 10)) - Val(strState(0, 11))

        dblSurabu_Lower(3, 0) = CL.Kiten_X + Val(strState(0, 2)) + Val(strState(0, 4)) + Val(strHaridan_2_State(0, 6))
        dblSurabu_Lower(3, 1) = dblSurabu_Lower(2, 1)

        '構造割  20110526
        dblKouzouHari(0, 0) = CL.Kiten_X
        ' dblKouzouHari is an axis-aligned rectangle. Corner 0 is at Kiten_X with y reduced by
        ' strState(0, 7), and corner 3 is strState(0, 2) across in x and strState(0, 5) lower in
        ' y.
        dblKouzouHari(0, 1) = CL.Kiten_Y - Val(strState(0, 7))

        dblKouzouHari(3, 0) = dblKouzouHari(0, 0) + Val(strState(0, 2))
        dblKouzouHari(3, 1) = dblKouzouHari(0, 1) - Val(strState(0, 5))

        dblKouzouHari(1, 0) = dblKouzouHari(3, 0)
        dblKouzouHari(1, 1) = dblKouzouHari(0, 1)

        dblKouzouHari(2, 0) = dblKouzouHari(0, 0)
        dblKouzouHari(2, 1) = dblKouzouHari(3, 1)

        '梁上端線
        dblHariShiage(0, 0) = dblSurabu_Lower(1, 0)
        ' Point 0 copies dblSurabu_Lower(1). dblKouzouHari(2, 0) equals Kiten_X, so point 1 gets
        ' the same x, Kiten_X - strState(0, 3), with a y that is strState(0, 6) lower than
        ' rectangle corner 2.
        dblHariShiage(0, 1) = dblSurabu_Lower(1, 1)

        dblHariShiage(1, 0) = dblKouzouHari(2, 0) - Val(strState(0, 3))
        dblHariShiage(1, 1) = dblKouzouHari(2, 1) - Val(strState(0, 6))

        ' Point 2 sits strState(0, 4) beyond corner 3 in x and strState(0, 26) lower in y. Point 3
        ' takes the same x.
        dblHariShiage(2, 0) = dblKouzouHari(3, 0) + Val(strState(0, 4))
        dblHariShiage(2, 1) = dblKouzouHari(3, 1) - Val(strState(0, 26))

        ' Point 3's y follows the branch taken at the dblSurabu_Lower test. With blnSurabu_Hazure
        ' set it is dblSurabu_Lower(4, 1), which equals the y of dblSurabu_Lower points 0 and 1.
        ' Otherwise it is dblSurabu_Lower(2, 1), the Kiten_Y - strState(0, 10) - strState(0, 11)
        ' level. Point 4 is valid only when the flag is set.
        If blnSurabu_Hazure Then
            dblHariShiage(3, 1) = dblSurabu_Lower(4, 1)
        Else
            dblHariShiage(3, 1) = dblSurabu_Lower(2, 1)
        End If
        dblHariShiage(3, 0) = dblHariShiage(2, 0)


        ' When strState(0, 23) is zero, points 4 and 5 are skipped and keep earlier values.
        ' Otherwise point 4 sits strState(0, 21) right of point 1 and point 5 sits strState(0, 25)
        ' left of point 2, each on its neighbour's y.
        If Val(strState(0, 23)) = 0 Then


        Else
            dblHariShiage(4, 0) = dblHariShiage(1, 0) + Val(strState(0, 21))
            dblHariShiage(4, 1) = dblHariShiage(1, 1)

            dblHariShiage(5, 0) = dblHariShiage(2, 0) - Val(strState(0, 25))
            dblHariShiage(5, 1) = dblKouzouHari(3, 1) - Val(strState(0, 26))

        End If

        '構造壁20110526　柱座屈拘束材・シアープレート用

        dblKouzouKabe(0, 0) = dblHariShiage(1, 0) + Val(strState(0, 21)) + Val(strState(0, 22))
        ' dblKouzouKabe is another rectangle. Its left side is at dblHariShiage(1, 0) +
        ' strState(0, 21) + strState(0, 22), its first y equals dblKouzouHari(2, 1), its height is
        ' strState(0, 6) + strHaridan_2_State(0, 17), and its width is strState(0, 23). It is
        ' built even when that width is zero.
        dblKouzouKabe(0, 1) = dblKouzouHari(2, 1)

        dblKouzouKabe(1, 0) = dblKouzouKabe(0, 0)
        dblKouzouKabe(1, 1) = dblKouzouKabe(0, 1) - Val(strState(0, 6)) - Val(strHaridan_2_State(0, 17))

        dblKouzouKabe(2, 0) = dblKouzouKabe(1, 0) + Val(strState(0, 23))
        dblKouzouKabe(2, 1) = dblKouzouKabe(1, 1)

        dblKouzouKabe(3, 0) = dblKouzouKabe(2, 0)
        dblKouzouKabe(3, 1) = dblKouzouKabe(0, 1)

        '壁上線
        dblKabeShiage(0, 0) = dblKouzouKabe(0, 0) - Val(strState(0, 22))
        ' Points 0 and 1 step back strState(0, 22) from the rectangle's left side, which leaves x
        ' = dblHariShiage(1, 0) + strState(0, 21), the same x as dblTen_7 tick 1. Point 0 is
        ' strState(0, 6) lower than the rectangle's first y, and point 1 is a further
        ' strHaridan_2_State(0, 17) lower.
        dblKabeShiage(0, 1) = dblKouzouKabe(0, 1) - Val(strState(0, 6))

        dblKabeShiage(1, 0) = dblKabeShiage(0, 0)
        dblKabeShiage(1, 1) = dblKabeShiage(0, 1) - Val(strHaridan_2_State(0, 17))

        ' Points 2 and 3 sit strState(0, 24) right of the rectangle's right side. Point 2 takes
        ' dblKouzouKabe(2)'s y, and point 3 takes dblKouzouKabe(3)'s y reduced by strState(0, 26).
        dblKabeShiage(2, 0) = dblKouzouKabe(2, 0) + Val(strState(0, 24))
        dblKabeShiage(2, 1) = dblKouzouKabe(2, 1)

        dblKabeShiage(3, 0) = dblKabeShiage(2, 0)
        dblKabeShiage(3, 1) = dblKouzouKabe(3, 1) - Val(strState(0, 26))

        ' Each point adds back the amount its source subtracted, so all four end on the y of
        ' dblKouzouHari(2, 1), up to rounding. Trace for point 0: dblKabeShiage(0, 1) is
        ' dblKouzouKabe(0, 1) - strState(0, 6), and adding strState(0, 6) returns dblKouzouKabe(0,
        ' 1), which was copied from dblKouzouHari(2, 1). Points 1 to 3 cancel the same way with
        ' strState(0, 26) or strState(0, 6).
        dblHarisokoSolid(0, 0) = dblKabeShiage(0, 0)
        '20110519　社長アドバ
        dblHarisokoSolid(0, 1) = dblKabeShiage(0, 1) + Val(strState(0, 6))

        dblHarisokoSolid(1, 0) = dblKabeShiage(3, 0)
        '20110519　社長アドバ
        dblHarisokoSolid(1, 1) = dblKabeShiage(3, 1) + Val(strState(0, 26))

        dblHarisokoSolid(2, 0) = dblHariShiage(1, 0)
        '20110519　社長アドバ
        dblHarisokoSolid(2, 1) = dblHariShiage(1, 1) + Val(strState(0, 6))

        dblHarisokoSolid(3, 0) = dblHariShiage(2, 0)
        '20110519　社長アドバ
        dblHarisokoSolid(3, 1) = dblHariShiage(2, 1) + Val(strState(0, 26))

        'FLマーク位置
        dblFL_Mark(0, 0) = dblKizyun_Sen(1, 0)
        ' The mark's apex is the right end of dblKizyun_Sen, so that array must already be filled.
        dblFL_Mark(0, 1) = dblKizyun_Sen(1, 1)

        ' Points 1 and 2 lie at 60 degrees from point 0, measured in radians through 60 * dblPai /
        ' 180. If dblPai holds pi and strHaridan_2_State(0, 8) = 100, they sit 50 to each side in
        ' x and about 86.6 higher in y, sharing one y.
        dblFL_Mark(1, 0) = dblFL_Mark(0, 0) - Math.Cos(60 * dblPai / 180) * Val(strHaridan_2_State(0, 8))
        dblFL_Mark(1, 1) = dblFL_Mark(0, 1) + Math.Sin(60 * dblPai / 180) * Val(strHaridan_2_State(0, 8))

        dblFL_Mark(2, 0) = dblFL_Mark(0, 0) + Math.Cos(60 * dblPai / 180) * Val(strHaridan_2_State(0, 8))
        dblFL_Mark(2, 1) = dblFL_Mark(1, 1)

        '寸法
        dblTen_0(0, 0) = CL.Kiten_X
        ' dblTen_0 runs along y = Kiten_Y + strHaridan_2_State(0, 5). Its ticks are at Kiten_X,
        ' then strState(0, 0) further, then strState(0, 1) further, the same x values used by the
        ' three lines of dblHikidashi_0.
        dblTen_0(0, 1) = CL.Kiten_Y + Val(strHaridan_2_State(0, 5))

        dblTen_0(1, 0) = dblTen_0(0, 0) + Val(strState(0, 0))
        dblTen_0(1, 1) = dblTen_0(0, 1)

        dblTen_0(2, 0) = dblTen_0(1, 0) + Val(strState(0, 1))
        dblTen_0(2, 1) = dblTen_0(0, 1)

        ' dblTen_1 lies strHaridan_2_State(0, 10) lower than dblHariShiage(1, 1). Its tick gaps
        ' are strState(0, 3), strState(0, 2) and strState(0, 4). Example: for 50, 600 and 50 the x
        ' values are Kiten_X - 50, Kiten_X, Kiten_X + 600 and Kiten_X + 650.
        dblTen_1(0, 0) = dblHariShiage(1, 0)
        dblTen_1(0, 1) = dblHariShiage(1, 1) - Val(strHaridan_2_State(0, 10))

        dblTen_1(1, 0) = CL.Kiten_X
        dblTen_1(1, 1) = dblTen_1(0, 1)

        dblTen_1(2, 0) = CL.Kiten_X + Val(strState(0, 2))
        dblTen_1(2, 1) = dblTen_1(0, 1)

        dblTen_1(3, 0) = dblHariShiage(2, 0)
        dblTen_1(3, 1) = dblTen_1(0, 1)


        ' dblTen_2 repeats the outer span of dblTen_1, from tick 0 to tick 3, a further
        ' strHaridan_2_State(0, 11) lower. It reads dblTen_1, so it must come after it.
        dblTen_2(0, 0) = dblTen_1(0, 0)
        dblTen_2(0, 1) = dblTen_1(0, 1) - Val(strHaridan_2_State(0, 11))
        dblTen_2(1, 0) = dblTen_1(3, 0)
        dblTen_2(1, 1) = dblTen_1(3, 1) - Val(strHaridan_2_State(0, 11))

        ' dblTen_3, dblTen_4 and dblTen_5 are vertical chains that step inward in x. dblTen_3 is
        ' strHaridan_2_State(0, 2) left of dblTen_4. dblTen_4 is strHaridan_2_State(0, 3) left of
        ' dblTen_5. dblTen_5 is strHaridan_2_State(0, 4) left of Kiten_X - strState(0, 3).
        ' dblTen_3's ticks match the y of Kiten_Y, dblSurabu_Upper(0) and dblSurabu_Lower(0).
        dblTen_3(0, 0) = CL.Kiten_X - Val(strState(0, 3)) - Val(strHaridan_2_State(0, 2)) - Val(strHaridan_2_State(0, 3)) - Val(strHaridan_2_State(0, 4))
        dblTen_3(0, 1) = CL.Kiten_Y
        dblTen_3(1, 0) = dblTen_3(0, 0)
        dblTen_3(1, 1) = CL.Kiten_Y - Val(strState(0, 8))
        dblTen_3(2, 0) = dblTen_3(0, 0)
        dblTen_3(2, 1) = dblTen_3(1, 1) - Val(strState(0, 9))

        ' dblTen_4 ticks at Kiten_Y, at dblKouzouHari corner 0's y and at dblHariShiage(1, 1), so
        ' its second span is strState(0, 5) + strState(0, 6).
        dblTen_4(0, 0) = CL.Kiten_X - Val(strState(0, 3)) - Val(strHaridan_2_State(0, 3)) - Val(strHaridan_2_State(0, 4))
        dblTen_4(0, 1) = CL.Kiten_Y
        dblTen_4(1, 0) = dblTen_4(0, 0)
        dblTen_4(1, 1) = CL.Kiten_Y - Val(strState(0, 7))
        dblTen_4(2, 0) = dblTen_4(0, 0)
        dblTen_4(2, 1) = dblHariShiage(1, 1)


        ' dblTen_5 starts at dblTen_4(1, 1) and splits that same span into strState(0, 5) and
        ' strState(0, 6). It ends on the y of dblHariShiage(1, 1), so it reads dblTen_4 and must
        ' come after it.
        dblTen_5(0, 0) = CL.Kiten_X - Val(strState(0, 3)) - Val(strHaridan_2_State(0, 4))
        dblTen_5(0, 1) = dblTen_4(1, 1)

        dblTen_5(1, 0) = dblTen_5(0, 0)
        dblTen_5(1, 1) = dblTen_5(0, 1) - Val(strState(0, 5))

        dblTen_5(2, 0) = dblTen_5(0, 0)
        dblTen_5(2, 1) = dblTen_5(1, 1) - Val(strState(0, 6))

        ' dblTen_6 is the right-hand chain, strHaridan_2_State(0, 9) beyond Kiten_X + strState(0,
        ' 2) + strState(0, 4). Its ticks match the y of Kiten_Y, dblSurabu_Upper(1) and
        ' dblSurabu_Lower(2).
        dblTen_6(0, 0) = CL.Kiten_X + Val(strHaridan_2_State(0, 9)) + Val(strState(0, 2)) + Val(strState(0, 4))
        dblTen_6(0, 1) = CL.Kiten_Y
        dblTen_6(1, 0) = dblTen_6(0, 0)
        dblTen_6(1, 1) = dblTen_6(0, 1) - Val(strState(0, 10))
        dblTen_6(2, 0) = dblTen_6(0, 0)
        dblTen_6(2, 1) = dblTen_6(1, 1) - Val(strState(0, 11))

        ' dblTen_7 is a running sum along one y, strHaridan_2_State(0, 16) lower than
        ' dblKabeShiage(0, 1). Starting from dblHariShiage(0, 0), each tick adds the next of
        ' strState(0, 21) to strState(0, 25). So tick 2 equals dblKouzouKabe(0, 0), tick 3 equals
        ' the wall's right side and tick 4 equals dblKabeShiage(2, 0).
        dblTen_7(0, 0) = dblHariShiage(0, 0)
        dblTen_7(0, 1) = dblKabeShiage(0, 1) - Val(strHaridan_2_State(0, 16))

        dblTen_7(1, 0) = dblTen_7(0, 0) + Val(strState(0, 21))
        dblTen_7(1, 1) = dblTen_7(0, 1)


        dblTen_7(2, 0) = dblTen_7(1, 0) + Val(strState(0, 22))
        dblTen_7(2, 1) = dblTen_7(0, 1)

        dblTen_7(3, 0) = dblTen_7(2, 0) + Val(strState(0, 23))
        dblTen_7(3, 1) = dblTen_7(0, 1)

        dblTen_7(4, 0) = dblTen_7(3, 0) + Val(strState(0, 24))
        dblTen_7(4, 1) = dblTen_7(0, 1)

        dblTen_7(5, 0) = dblTen_7(4, 0) + Val(strState(0, 25))
        dblTen_7(5, 1) = dblTen_7(0, 1)

        ' dblTen_8 is vertical, strHaridan_2_State(0, 18) right of dblHariShiage(2, 0). It spans
        ' strState(0, 26), from the y of dblKouzouHari(3, 1) to dblHariShiage(2, 1).
        dblTen_8(0, 0) = dblHariShiage(2, 0) + Val(strHaridan_2_State(0, 18))
        dblTen_8(0, 1) = dblHariShiage(2, 1) + Val(strState(0, 26))
        dblTen_8(1, 0) = dblTen_8(0, 0)
        dblTen_8(1, 1) = dblHariShiage(2, 1)


        ' dblHozyosen_Left and dblHozyosen_Right only copy outline points, giving vertical
        ' segments at each end. The left one runs from dblSurabu_Upper(0) to dblSurabu_Lower(0);
        ' the right one from dblSurabu_Upper(1) to dblSurabu_Lower(3), which share x.
        dblHozyosen_Left(0, 0) = dblSurabu_Upper(0, 0)
        dblHozyosen_Left(0, 1) = dblSurabu_Upper(0, 1)

        dblHozyosen_Left(1, 0) = dblSurabu_Lower(0, 0)
        dblHozyosen_Left(1, 1) = dblSurabu_Lower(0, 1)

        dblHozyosen_Right(0, 0) = dblSurabu_Upper(1, 0)
        dblHozyosen_Right(0, 1) = dblSurabu_Upper(1, 1)

        dblHozyosen_Right(1, 0) = dblSurabu_Lower(3, 0)
        dblHozyosen_Right(1, 1) = dblSurabu_Lower(3, 1)

        '引き出し線
        dblHikidashi_0(0, 0) = CL.Kiten_X
        ' Rows pair up as the start and end of one vertical line. Starts sit dblHanare from
        ' Kiten_Y, and ends reach past dblTen_0 by Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1). Every
        ' extension array below reuses that same product.
        dblHikidashi_0(0, 1) = CL.Kiten_Y + dblHanare

        dblHikidashi_0(1, 0) = CL.Kiten_X
        dblHikidashi_0(1, 1) = dblTen_0(0, 1) + Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        dblHikidashi_0(2, 0) = dblHikidashi_0(0, 0) + Val(strState(0, 0))
        dblHikidashi_0(2, 1) = dblHikidashi_0(0, 1)

        dblHikidashi_0(3, 0) = dblHikidashi_0(2, 0)
        dblHikidashi_0(3, 1) = dblTen_0(2, 1) + Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        dblHikidashi_0(4, 0) = dblHikidashi_0(2, 0) + Val(strState(0, 1))
        dblHikidashi_0(4, 1) = dblHikidashi_0(0, 1)

        dblHikidashi_0(5, 0) = dblHikidashi_0(4, 0)
        dblHikidashi_0(5, 1) = dblTen_0(2, 1) + Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        '左横
        dblHikidashi_1(0, 0) = dblHariShiage(1, 0)
        ' Row 0 starts on dblTen_7's y, rows 2 and 4 start dblHanare lower, and row 6 starts on
        ' dblTen_7's y again. Every end reaches past dblTen_1. Row 2's x works out to Kiten_X,
        ' because dblHariShiage(1, 0) is Kiten_X - strState(0, 3), so row 2 meets tick 1 of
        ' dblTen_1.
        dblHikidashi_1(0, 1) = dblTen_7(0, 1)

        dblHikidashi_1(1, 0) = dblTen_1(0, 0)
        dblHikidashi_1(1, 1) = dblTen_1(0, 1) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        dblHikidashi_1(2, 0) = dblHikidashi_1(0, 0) + Val(strState(0, 3))
        dblHikidashi_1(2, 1) = dblHikidashi_1(0, 1) - dblHanare

        dblHikidashi_1(3, 0) = dblTen_1(1, 0)
        dblHikidashi_1(3, 1) = dblTen_1(1, 1) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        dblHikidashi_1(4, 0) = dblTen_1(2, 0)
        dblHikidashi_1(4, 1) = dblHikidashi_1(0, 1) - dblHanare

        dblHikidashi_1(5, 0) = dblTen_1(2, 0)
        dblHikidashi_1(5, 1) = dblTen_1(2, 1) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        dblHikidashi_1(6, 0) = dblTen_1(3, 0)
        dblHikidashi_1(6, 1) = dblHikidashi_1(0, 1)

        dblHikidashi_1(7, 0) = dblTen_1(3, 0)
        dblHikidashi_1(7, 1) = dblTen_1(3, 1) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        'シアー
        dblHikidashi_2(0, 0) = dblTen_1(0, 0)
        ' These lines start directly on dblTen_1's outer ticks with no dblHanare gap. They run
        ' past dblTen_2 at both ends of its span.
        dblHikidashi_2(0, 1) = dblTen_1(0, 1)

        dblHikidashi_2(1, 0) = dblTen_2(0, 0)
        dblHikidashi_2(1, 1) = dblTen_2(0, 1) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        dblHikidashi_2(2, 0) = dblTen_1(3, 0)
        dblHikidashi_2(2, 1) = dblTen_1(3, 1)

        dblHikidashi_2(3, 0) = dblTen_2(1, 0)
        dblHikidashi_2(3, 1) = dblTen_2(1, 1) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)


        '下左１
        dblHikidashi_3(0, 0) = CL.Kiten_X - Val(strHaridan_2_State(0, 1)) - dblHanare
        ' These are horizontal lines for the left chains: each pair shares the y of one tick. The
        ' start is dblHanare left of dblSurabu_Upper(0, 0), and the end reaches past dblTen_3 by
        ' the shared product.
        dblHikidashi_3(0, 1) = CL.Kiten_Y

        dblHikidashi_3(1, 0) = dblTen_3(0, 0) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)
        dblHikidashi_3(1, 1) = dblTen_3(0, 1)

        dblHikidashi_3(2, 0) = dblHikidashi_3(0, 0)
        dblHikidashi_3(2, 1) = dblTen_3(1, 1)

        dblHikidashi_3(3, 0) = dblHikidashi_3(1, 0)
        dblHikidashi_3(3, 1) = dblTen_3(1, 1)

        dblHikidashi_3(4, 0) = dblHikidashi_3(0, 0)
        dblHikidashi_3(4, 1) = dblTen_3(2, 1)

        dblHikidashi_3(5, 0) = dblHikidashi_3(1, 0)
        dblHikidashi_3(5, 1) = dblTen_3(2, 1)

        ' Row 0 starts dblHanare left of Kiten_X - strState(0, 3). Rows 2 and 4 instead start at
        ' Kiten_X - strState(0, 3) - strHaridan_2_State(0, 4), which is dblTen_5's x.
        dblHikidashi_4(0, 0) = CL.Kiten_X - dblHanare - Val(strState(0, 3))
        dblHikidashi_4(0, 1) = CL.Kiten_Y

        dblHikidashi_4(1, 0) = dblTen_4(0, 0) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)
        dblHikidashi_4(1, 1) = dblTen_4(0, 1)

        dblHikidashi_4(2, 0) = CL.Kiten_X - Val(strHaridan_2_State(0, 4)) - Val(strState(0, 3))
        dblHikidashi_4(2, 1) = dblTen_4(1, 1)

        dblHikidashi_4(3, 0) = dblHikidashi_4(1, 0)
        dblHikidashi_4(3, 1) = dblTen_4(1, 1)

        dblHikidashi_4(4, 0) = dblHikidashi_4(2, 0)
        dblHikidashi_4(4, 1) = dblTen_4(2, 1)

        dblHikidashi_4(5, 0) = dblHikidashi_4(1, 0)
        dblHikidashi_4(5, 1) = dblTen_4(2, 1)

        ' All three starts share one x, dblHanare left of Kiten_X - strState(0, 3), and the pairs
        ' follow dblTen_5's ticks.
        dblHikidashi_5(0, 0) = CL.Kiten_X - dblHanare - Val(strState(0, 3))
        dblHikidashi_5(0, 1) = dblTen_5(0, 1)

        dblHikidashi_5(1, 0) = dblTen_5(0, 0) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)
        dblHikidashi_5(1, 1) = dblTen_5(0, 1)

        dblHikidashi_5(2, 0) = dblHikidashi_5(0, 0)
        dblHikidashi_5(2, 1) = dblTen_5(1, 1)

        dblHikidashi_5(3, 0) = dblHikidashi_5(1, 0)
        dblHikidashi_5(3, 1) = dblTen_5(1, 1)

        dblHikidashi_5(4, 0) = dblHikidashi_5(0, 0)
        dblHikidashi_5(4, 1) = dblTen_5(2, 1)

        dblHikidashi_5(5, 0) = dblHikidashi_5(1, 0)
        dblHikidashi_5(5, 1) = dblTen_5(2, 1)

        ' This mirrors the left chains on the right. Starts are dblHanare right of
        ' dblSurabu_Upper(1, 0), and ends add the product past dblTen_6 instead of subtracting it.
        dblHikidashi_6(0, 0) = dblSurabu_Upper(1, 0) + dblHanare
        dblHikidashi_6(0, 1) = CL.Kiten_Y

        dblHikidashi_6(1, 0) = dblTen_6(0, 0) + Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)
        dblHikidashi_6(1, 1) = dblTen_6(0, 1)

        dblHikidashi_6(2, 0) = dblHikidashi_6(0, 0)
        dblHikidashi_6(2, 1) = dblTen_6(1, 1)

        dblHikidashi_6(3, 0) = dblHikidashi_6(1, 0)
        dblHikidashi_6(3, 1) = dblTen_6(1, 1)

        dblHikidashi_6(4, 0) = dblHikidashi_6(0, 0)
        dblHikidashi_6(4, 1) = dblTen_6(2, 1)

        dblHikidashi_6(5, 0) = dblHikidashi_6(1, 0)
        dblHikidashi_6(5, 1) = dblTen_6(2, 1)

        ' There are six vertical pairs, one for each dblTen_7 tick. Even rows start dblHanare
        ' lower than dblKabeShiage(1, 1), and odd rows end past dblTen_7. The odd rows copy row
        ' 1's y, so row 1 must be set before rows 3 to 11.
        dblHikidashi_7(0, 0) = dblTen_7(0, 0)
        dblHikidashi_7(0, 1) = dblKabeShiage(1, 1) - dblHanare

        dblHikidashi_7(1, 0) = dblTen_7(0, 0)
        dblHikidashi_7(1, 1) = dblTen_7(0, 1) - Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)

        dblHikidashi_7(2, 0) = dblTen_7(1, 0)
        dblHikidashi_7(2, 1) = dblHikidashi_7(0, 1)

        dblHikidashi_7(3, 0) = dblTen_7(1, 0)
        dblHikidashi_7(3, 1) = dblHikidashi_7(1, 1)

        dblHikidashi_7(4, 0) = dblTen_7(2, 0)
        dblHikidashi_7(4, 1) = dblHikidashi_7(0, 1)

        dblHikidashi_7(5, 0) = dblTen_7(2, 0)
        dblHikidashi_7(5, 1) = dblHikidashi_7(1, 1)

        dblHikidashi_7(6, 0) = dblTen_7(3, 0)
        dblHikidashi_7(6, 1) = dblHikidashi_7(0, 1)

        dblHikidashi_7(7, 0) = dblTen_7(3, 0)
        dblHikidashi_7(7, 1) = dblHikidashi_7(1, 1)

        dblHikidashi_7(8, 0) = dblTen_7(4, 0)
        dblHikidashi_7(8, 1) = dblHikidashi_7(0, 1)

        dblHikidashi_7(9, 0) = dblTen_7(4, 0)
        dblHikidashi_7(9, 1) = dblHikidashi_7(1, 1)

        dblHikidashi_7(10, 0) = dblTen_7(5, 0)
        dblHikidashi_7(10, 1) = dblHikidashi_7(0, 1)

        dblHikidashi_7(11, 0) = dblTen_7(5, 0)
        dblHikidashi_7(11, 1) = dblHikidashi_7(1, 1)

        '張間方向下寸法
        dblHikidashi_8(0, 0) = dblHariShiage(2, 0) + dblHanare
        ' These are horizontal pairs for the vertical dblTen_8. Starts are dblHanare right of
        ' dblHariShiage(2, 0), ends add the product past dblTen_8, and there is one pair on each
        ' of its two ticks.
        dblHikidashi_8(0, 1) = dblTen_8(0, 1)

        dblHikidashi_8(1, 0) = dblTen_8(0, 0) + Sunpou.TSUKIDASHI * CL.hs(CL.glg + 1)
        dblHikidashi_8(1, 1) = dblTen_8(0, 1)

        dblHikidashi_8(2, 0) = dblHikidashi_8(0, 0)
        dblHikidashi_8(2, 1) = dblTen_8(1, 1)

        dblHikidashi_8(3, 0) = dblHikidashi_8(1, 0)
        dblHikidashi_8(3, 1) = dblTen_8(1, 1)

        ' With Sunpou.ShowComma = 1, most label strings pass through VB6.Format with ##,##0, so
        ' 1200 shows as 1,200. Indexes 12 and 16 stay raw, 13 joins two formatted values with " x
        ' ", and 15 gets a prefix. Any other ShowComma value copies every text box unchanged.
        ' Textbox must answer for every index up to UBound(strMoji).
        If Sunpou.ShowComma = 1 Then

            For intCount = 0 To UBound(strMoji)
                Select Case intCount
                    Case 12, 16
                        strMoji(intCount) = Textbox(intCount).Text
                    Case 13
                        strMoji(intCount) = VB6.Format(Textbox(intCount).Text, "##,##0") & " x " & VB6.Format(TextBox19.Text, "##,##0")
                    Case 15
                        ' A zero strState(0, 20) puts TextBox16's text directly before the number.
                        ' Any other value puts TextBox20's text and a "+" first.
                        If Val(strState(0, 20)) = 0 Then
                            strMoji(intCount) = "梁底＝" & TextBox16.Text & VB6.Format(Textbox(intCount).Text, "##,##0")
                        Else
                            strMoji(intCount) = "梁底＝" & TextBox20.Text & "+" & VB6.Format(Textbox(intCount).Text, "##,##0")
                        End If
                    Case Else
                        strMoji(intCount) = VB6.Format(Textbox(intCount).Text, "##,##0")
                End Select
            Next
        Else
            For intCount = 0 To UBound(strMoji)
                strMoji(intCount) = Textbox(intCount).Text
            Next

        End If


        ' Labels are positioned by index. Direction 0 labels get the HANARE product added to the
        ' line's y. Direction 1 labels get it subtracted from the line's x. Along the line, a
        ' label starts at a tick, ends at a tick by subtracting Mojiretsu_Haba_Calc's value, or is
        ' centred. When Moji_Ichi returns False, the shared dblMoji_X or dblMoji_Y is used
        ' instead. Indexes with no case here keep earlier values.
        For intCount = 0 To UBound(strMoji)
            Select Case intCount
                Case 0
                    If Moji_Ichi(strMoji(intCount), dblTen_0, 0, 1, "x") Then
                        dblMoji(intCount, 0) = dblTen_0(1, 0) - Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                    End If
                    dblMoji(intCount, 1) = dblTen_0(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 1
                    If Moji_Ichi(strMoji(intCount), dblTen_0, 1, 2, "x") Then
                        dblMoji(intCount, 0) = dblTen_0(2, 0)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                    End If
                    dblMoji(intCount, 1) = dblTen_0(1, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 2
                    If Moji_Ichi(strMoji(intCount), dblTen_1, 1, 2, "x") Then
                        ' The text is centred on dblTen_1's middle span. Example: with 400 from
                        ' Mojiretsu_Haba_Calc and strState(0, 2) = 600, x = dblTen_1(1, 0) + 100,
                        ' leaving 100 on each side.
                        dblMoji(intCount, 0) = dblTen_1(1, 0) - (Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO) - Val(strState(0, 2))) / 2
                        dblMoji(intCount, 1) = dblTen_1(1, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                        dblMoji(intCount, 1) = dblTen_1(1, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    End If
                    bytMoji_Houkou(intCount) = 0

                Case 3
                    If Moji_Ichi(strMoji(intCount), dblTen_1, 0, 1, "x") Then
                        dblMoji(intCount, 0) = dblTen_1(0, 0) - Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                    End If
                    dblMoji(intCount, 1) = dblTen_1(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 4
                    If Moji_Ichi(strMoji(intCount), dblTen_1, 2, 3, "x") Then
                        dblMoji(intCount, 0) = dblTen_1(3, 0)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                    End If
                    dblMoji(intCount, 1) = dblTen_1(2, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 18
                    If Moji_Ichi(strMoji(intCount), dblTen_2, 0, 1, "x") Then
                        ' This centres on dblTen_2 the same way, using strState(0, 18) as the
                        ' length.
                        dblMoji(intCount, 0) = dblTen_2(0, 0) - (Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO) - Val(strState(0, 18))) / 2
                        dblMoji(intCount, 1) = dblTen_2(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                        dblMoji(intCount, 1) = dblTen_2(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    End If
                    bytMoji_Houkou(intCount) = 0

                Case 8
                    ' For vertical labels the branch sets only y; x is always the chain's x less
                    ' the HANARE product.
                    If Moji_Ichi(strMoji(intCount), dblTen_3, 0, 1, "y") Then
                        dblMoji(intCount, 1) = dblTen_3(0, 1)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_3(0, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                Case 9
                    If Moji_Ichi(strMoji(intCount), dblTen_3, 1, 2, "y") Then
                        ' The label ends at the lower tick by subtracting Mojiretsu_Haba_Calc's
                        ' value from y, the y counterpart of cases 0 and 3.
                        dblMoji(intCount, 1) = dblTen_3(1, 1) - Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_3(1, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                Case 7 '20110206
                    If Moji_Ichi(strMoji(intCount), dblTen_4, 0, 1, "y") Then
                        dblMoji(intCount, 1) = dblTen_4(0, 1)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_4(0, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                Case 17
                    If Moji_Ichi(strMoji(intCount), dblTen_4, 1, 2, "y") Then
                        dblMoji(intCount, 1) = dblTen_4(2, 1)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_4(1, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                Case 5
                    If Moji_Ichi(strMoji(intCount), dblTen_5, 0, 1, "y") Then
                        dblMoji(intCount, 1) = dblTen_5(0, 1)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_5(0, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                Case 6
                    If Moji_Ichi(strMoji(intCount), dblTen_5, 1, 2, "y") Then
                        dblMoji(intCount, 1) = dblTen_5(2, 1) - Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_5(2, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                Case 10
                    If Moji_Ichi(strMoji(intCount), dblTen_6, 0, 1, "y") Then
                        dblMoji(intCount, 1) = dblTen_6(0, 1)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_6(0, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                Case 11
                    If Moji_Ichi(strMoji(intCount), dblTen_6, 1, 2, "y") Then
                        dblMoji(intCount, 1) = dblTen_6(2, 1) - Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO)
                    Else
                        dblMoji(intCount, 1) = dblMoji_Y
                    End If
                    dblMoji(intCount, 0) = dblTen_6(1, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 1

                    '張間FL追加20110519
                Case 12 'FLマーク
                    ' Labels 12, 13 and 15 form one stack based on dblHariShiage(2, 0) and
                    ' dblSurabu_Lower(3, 1). Label 13 reads 12 and label 15 reads 13, which works
                    ' only because the loop counts upward from 0.
                    dblMoji(intCount, 0) = dblHariShiage(2, 0) + Val(strHaridan_2_State(0, 13))
                    dblMoji(intCount, 1) = dblSurabu_Lower(3, 1) - Val(strHaridan_2_State(0, 12))

                    bytMoji_Houkou(intCount) = 0

                Case 13
                    dblMoji(intCount, 0) = dblMoji(12, 0)
                    dblMoji(intCount, 1) = dblMoji(12, 1) - Val(strHaridan_2_State(0, 14))

                    bytMoji_Houkou(intCount) = 0

                ' Index 14 gets no position or direction here and keeps what dblMoji and
                ' bytMoji_Houkou held before.
                Case 14


                Case 15
                    dblMoji(intCount, 0) = dblMoji(13, 0)
                    dblMoji(intCount, 1) = dblMoji(13, 1) - Val(strHaridan_2_State(0, 15))

                    bytMoji_Houkou(intCount) = 0

                Case 16
                    ' The label goes to the right of the mark's apex by a fixed 100 in x, higher
                    ' in y by the HANARE product.
                    dblMoji(intCount, 0) = dblFL_Mark(0, 0) + 100
                    dblMoji(intCount, 1) = dblFL_Mark(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)

                    bytMoji_Houkou(intCount) = 0

                Case 21
                    If Moji_Ichi(strMoji(intCount), dblTen_7, 0, 1, "x") Then
                        dblMoji(intCount, 0) = dblTen_7(0, 0) - Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                    End If
                    dblMoji(intCount, 1) = dblTen_7(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 22
                    ' Cases 22 to 24 discard Moji_Ichi's result and always take dblMoji_X. Labels
                    ' 22 and 24 have their y reduced by CL.hch(Sunpou.MOJINO) * CL.hs(CL.glg + 1),
                    ' while 21, 23 and 25 add the HANARE product, so neighbouring labels alternate
                    ' sides of the line.
                    Moji_Ichi(strMoji(intCount), dblTen_7, 1, 2, "x")
                    dblMoji(intCount, 0) = dblMoji_X
                    dblMoji(intCount, 1) = dblTen_7(0, 1) - CL.hch(Sunpou.MOJINO) * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 23
                    Moji_Ichi(strMoji(intCount), dblTen_7, 2, 3, "x")
                    dblMoji(intCount, 0) = dblMoji_X
                    dblMoji(intCount, 1) = dblTen_7(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 24
                    Moji_Ichi(strMoji(intCount), dblTen_7, 3, 4, "x")
                    dblMoji(intCount, 0) = dblMoji_X
                    dblMoji(intCount, 1) = dblTen_7(0, 1) - CL.hch(Sunpou.MOJINO) * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 25
                    If Moji_Ichi(strMoji(intCount), dblTen_7, 4, 5, "x") Then
                        dblMoji(intCount, 0) = dblTen_7(5, 0)
                    Else
                        dblMoji(intCount, 0) = dblMoji_X
                    End If
                    dblMoji(intCount, 1) = dblTen_7(0, 1) + Sunpou.HANARE * CL.hs(CL.glg + 1)
                    bytMoji_Houkou(intCount) = 0

                Case 26
                    ' dblTen_8's rows are passed in the order 1, 0 and the result is ignored. The
                    ' label always ends at tick 1's y.
                    Moji_Ichi(strMoji(intCount), dblTen_8, 1, 0, "y")
                    dblMoji(intCount, 0) = dblTen_8(1, 0) - Sunpou.HANARE * CL.hs(CL.glg + 1)
                    dblMoji(intCount, 1) = dblTen_8(1, 1) - Mojiretsu_Haba_Calc(strMoji(intCount), Sunpou.MOJINO)
                    bytMoji_Houkou(intCount) = 1

            End Select
        Next
        ' This runs after every label has a position and passes every direction code, including
        ' skipped entries, through Moji_Houkou_Henkan.
        For intCount = 0 To UBound(bytMoji_Houkou)
            bytMoji_Houkou(intCount) = Moji_Houkou_Henkan(bytMoji_Houkou(intCount))
        Next

        ' Combo2 index -1 (nothing selected) or 0 keeps coordinates as built. Any other index
        ' passes each point array through Hanten_Calc and the labels through Hanten_Moji_Calc.
        ' UBound without a dimension gives the last row, so each call handles one point. A new
        ' point array must be added here and in the rotation block, or it stays where it was
        ' built.
        Select Case Combo2.SelectedIndex
            Case -1, 0
            Case Else
                For intCount = 0 To UBound(dblKizyun_Sen)
                    Hanten_Calc(dblKizyun_Sen, intCount)
                Next
                For intCount = 0 To UBound(dblSurabu_Upper)
                    Hanten_Calc(dblSurabu_Upper, intCount)
                Next
                For intCount = 0 To UBound(dblSurabu_Lower)
                    Hanten_Calc(dblSurabu_Lower, intCount)
                Next
                For intCount = 0 To UBound(dblKouzouHari)
                    Hanten_Calc(dblKouzouHari, intCount)
                Next
                For intCount = 0 To UBound(dblHariShiage)
                    Hanten_Calc(dblHariShiage, intCount)
                Next
                For intCount = 0 To UBound(dblKouzouKabe)
                    Hanten_Calc(dblKouzouKabe, intCount)
                Next
                For intCount = 0 To UBound(dblKabeShiage)
                    Hanten_Calc(dblKabeShiage, intCount)
                Next
                For intCount = 0 To UBound(dblHarisokoSolid)
                    Hanten_Calc(dblHarisokoSolid, intCount)
                Next
                For intCount = 0 To UBound(dblFL_Mark)
                    Hanten_Calc(dblFL_Mark, intCount)
                Next

                For intCount = 0 To UBound(dblTen_0)
                    Hanten_Calc(dblTen_0, intCount)
                Next
                For intCount = 0 To UBound(dblTen_1)
                    Hanten_Calc(dblTen_1, intCount)
                Next
                For intCount = 0 To UBound(dblTen_2)
                    Hanten_Calc(dblTen_2, intCount)
                Next
                For intCount = 0 To UBound(dblTen_3)
                    Hanten_Calc(dblTen_3, intCount)
                Next
                For intCount = 0 To UBound(dblTen_4)
                    Hanten_Calc(dblTen_4, intCount)
                Next
                For intCount = 0 To UBound(dblTen_5)
                    Hanten_Calc(dblTen_5, intCount)
                Next
                For intCount = 0 To UBound(dblTen_6)
                    Hanten_Calc(dblTen_6, intCount)
                Next
                For intCount = 0 To UBound(dblTen_7)
                    Hanten_Calc(dblTen_7, intCount)
                Next
                For intCount = 0 To UBound(dblTen_8)
                    Hanten_Calc(dblTen_8, intCount)
                Next

                For intCount = 0 To UBound(dblHozyosen_Left)
                    Hanten_Calc(dblHozyosen_Left, intCount)
                Next
                For intCount = 0 To UBound(dblHozyosen_Right)
                    Hanten_Calc(dblHozyosen_Right, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_0)
                    Hanten_Calc(dblHikidashi_0, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_1)
                    Hanten_Calc(dblHikidashi_1, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_2)
                    Hanten_Calc(dblHikidashi_2, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_3)
                    Hanten_Calc(dblHikidashi_3, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_4)
                    Hanten_Calc(dblHikidashi_4, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_5)
                    Hanten_Calc(dblHikidashi_5, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_6)
                    Hanten_Calc(dblHikidashi_6, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_7)
                    Hanten_Calc(dblHikidashi_7, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_8)
                    Hanten_Calc(dblHikidashi_8, intCount)
                Next

                '張間フラグライン、FL追加
                For intCount = 0 To UBound(dblMoji)
                    Hanten_Moji_Calc(dblMoji, intCount)
                Next

                ' After mirroring, labels 12 and 13 take label 15's x, so the stack shares one x
                ' again.
                dblMoji(12, 0) = dblMoji(15, 0)
                dblMoji(13, 0) = dblMoji(15, 0)


        End Select

        ' Combo3 index -1 or 2 skips rotation; any other index runs Kaiten_Calc on every array.
        ' This follows mirroring, so it acts on mirrored coordinates. Unlike mirroring, it treats
        ' dblMoji with the same routine as the outline arrays.
        Select Case Combo3.SelectedIndex
            Case -1, 2
            Case Else
                For intCount = 0 To UBound(dblKizyun_Sen)
                    Kaiten_Calc(dblKizyun_Sen, intCount)
                Next
                For intCount = 0 To UBound(dblSurabu_Upper)
                    Kaiten_Calc(dblSurabu_Upper, intCount)
                Next
                For intCount = 0 To UBound(dblSurabu_Lower)
                    Kaiten_Calc(dblSurabu_Lower, intCount)
                Next
                For intCount = 0 To UBound(dblKouzouHari)
                    Kaiten_Calc(dblKouzouHari, intCount)
                Next
                For intCount = 0 To UBound(dblHariShiage)
                    Kaiten_Calc(dblHariShiage, intCount)
                Next
                For intCount = 0 To UBound(dblKouzouKabe)
                    Kaiten_Calc(dblKouzouKabe, intCount)
                Next
                For intCount = 0 To UBound(dblKabeShiage)
                    Kaiten_Calc(dblKabeShiage, intCount)
                Next
                For intCount = 0 To UBound(dblHarisokoSolid)
                    Kaiten_Calc(dblHarisokoSolid, intCount)
                Next
                For intCount = 0 To UBound(dblFL_Mark)
                    Kaiten_Calc(dblFL_Mark, intCount)
                Next

                For intCount = 0 To UBound(dblTen_0)
                    Kaiten_Calc(dblTen_0, intCount)
                Next
                For intCount = 0 To UBound(dblTen_1)
                    Kaiten_Calc(dblTen_1, intCount)
                Next
                For intCount = 0 To UBound(dblTen_2)
                    Kaiten_Calc(dblTen_2, intCount)
                Next
                For intCount = 0 To UBound(dblTen_3)
                    Kaiten_Calc(dblTen_3, intCount)
                Next
                For intCount = 0 To UBound(dblTen_4)
                    Kaiten_Calc(dblTen_4, intCount)
                Next
                For intCount = 0 To UBound(dblTen_5)
                    Kaiten_Calc(dblTen_5, intCount)
                Next
                For intCount = 0 To UBound(dblTen_6)
                    Kaiten_Calc(dblTen_6, intCount)
                Next
                For intCount = 0 To UBound(dblTen_7)
                    Kaiten_Calc(dblTen_7, intCount)
                Next
                For intCount = 0 To UBound(dblTen_8)
                    Kaiten_Calc(dblTen_8, intCount)
                Next

                For intCount = 0 To UBound(dblHozyosen_Left)
                    Kaiten_Calc(dblHozyosen_Left, intCount)
                Next
                For intCount = 0 To UBound(dblHozyosen_Right)
                    Kaiten_Calc(dblHozyosen_Right, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_0)
                    Kaiten_Calc(dblHikidashi_0, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_1)
                    Kaiten_Calc(dblHikidashi_1, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_2)
                    Kaiten_Calc(dblHikidashi_2, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_3)
                    Kaiten_Calc(dblHikidashi_3, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_4)
                    Kaiten_Calc(dblHikidashi_4, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_5)
                    Kaiten_Calc(dblHikidashi_5, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_6)
                    Kaiten_Calc(dblHikidashi_6, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_7)
                    Kaiten_Calc(dblHikidashi_7, intCount)
                Next
                For intCount = 0 To UBound(dblHikidashi_8)
                    Kaiten_Calc(dblHikidashi_8, intCount)
                Next

                '張間フラグライン、FL追加
                For intCount = 0 To UBound(dblMoji)
                    Kaiten_Calc(dblMoji, intCount)
                Next

        End Select

    End Sub

End Class
