' Turns the form's inputs into drawing command text and saves those inputs to a file.
' All_Write_Data_Set_Ten appends point markers to the shared builder Write_Data_Ten, and
' Write_Data_Set_Moji appends labels and dimension lines to Write_Data_Moji. Both choose what to
' emit from the point arrays dblTen_0 to dblTen_8, the flags blnSurabu_Dansa and blnSurabu_Hazure,
' and several text boxes, so some labels are dropped under the same conditions that leave their
' points out. Write_Data_Set_Sunpo formats segment endpoints, and Mojiretsu_Haba_Calc with
' Moji_Ichi sizes and places a label. Moji_Houkou_Henkan remaps direction codes from Combo2 and
' Combo3, and Data_Write dumps control values to haridan.dat one per line.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class haridan1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does its work by appending straight into the shared Write_Data_Ten builder, writing two
    ''' lines per row of youso: a "z3" line, then "pt x y" taken from columns 0 and 1.
    ''' </summary>
    Public Function Write_Data_Set_Ten(ByRef youso(,) As Double, ByRef intStart As Short, ByRef intEnd As Short) As String

        With Write_Data_Ten
            ' The range is inclusive, and a start above the end writes nothing; for example, rows
            ' 0 to 1 give "z3", "pt x0 y0", "z3", "pt x1 y1".
            For intKaisu As Short = intStart To intEnd

                .Append("z3")
                .Append(ControlChars.NewLine)
                .Append("pt ")
                .Append(CStr(youso(intKaisu, 0)))
                .Append(" ")
                .Append(CStr(youso(intKaisu, 1)))
                .Append(ControlChars.NewLine)

            Next
        End With

    End Function
    ''' <summary>
    ''' Emits the pen line first, then each point set in a fixed order, so every marker written
    ''' after it uses Sunpou.TENColor.
    ''' </summary>
    Public Sub All_Write_Data_Set_Ten()

        Dim strShiage_Left_Flg As String
        Dim strShiage_Right_Flg As String

        With Write_Data_Ten
            .Append("pn")
            .Append(CStr(Sunpou.TENColor))
            .Append(ControlChars.NewLine)


            ' dblTen_0 is only ever written when blnSurabu_Dansa is set; otherwise none of its
            ' rows appear.
            If blnSurabu_Dansa = True Then
                ' Val reads blank label text as zero. If it is zero and not Hazure, no dblTen_0
                ' points are written.
                If Val(strMoji(0)) = 0 Then
                    If blnSurabu_Hazure = False Then
                    Else
                    ' With Hazure and a zero first label, the set starts at row 1, leaving row 0
                    ' out.
                    .Append(Write_Data_Set_Ten(dblTen_0, 1, UBound(dblTen_0)))
                    End If
                Else
                    If blnSurabu_Hazure = False Then
                        ' A non-zero first label without Hazure writes only rows 0 and 1.
                        .Append(Write_Data_Set_Ten(dblTen_0, 0, 1))
                    Else
                        .Append(Write_Data_Set_Ten(dblTen_0, 0, UBound(dblTen_0)))
                    End If
                End If

            End If

            ' Val reads blank or non-numeric text as 0, as elsewhere. The two flags give "01"
            ' points 1-3, "10" points 0-2, "00" none, and "11" all.
            If Val(TextBox3.Text) = 0 Then
                strShiage_Left_Flg = "0"
            Else
                strShiage_Left_Flg = "1"
            End If
            If Val(TextBox4.Text) = 0 Then
                strShiage_Right_Flg = "0"
            Else
                strShiage_Right_Flg = "1"
            End If

            Select Case strShiage_Left_Flg & strShiage_Right_Flg
                Case "01"
                    .Append(Write_Data_Set_Ten(dblTen_1, 1, 3))
                Case "00"
                Case "10"
                    .Append(Write_Data_Set_Ten(dblTen_1, 0, 2))

                ' Reached when both text boxes are non-zero ("11"), so the whole of dblTen_1 is
                ' written.
                Case Else
                    .Append(Write_Data_Set_Ten(dblTen_1, 0, UBound(dblTen_1)))
            End Select


            ' dblTen_2, dblTen_3, dblTen_4, dblTen_6 and dblTen_7 are written in full whatever the
            ' text boxes hold.
            .Append(Write_Data_Set_Ten(dblTen_2, 0, UBound(dblTen_2)))

            .Append(Write_Data_Set_Ten(dblTen_3, 0, UBound(dblTen_3)))

            .Append(Write_Data_Set_Ten(dblTen_4, 0, UBound(dblTen_4)))

            ' dblTen_5 depends on TextBox6, which also gates labels 5 and 6 in
            ' Write_Data_Set_Moji.
            If Val(TextBox6.Text) <> 0 Then
                .Append(Write_Data_Set_Ten(dblTen_5, 0, UBound(dblTen_5)))
            End If

            .Append(Write_Data_Set_Ten(dblTen_6, 0, UBound(dblTen_6)))

            .Append(Write_Data_Set_Ten(dblTen_7, 0, UBound(dblTen_7)))

            ' TextBox25 gates dblTen_8 here, and labels 25 and 26 in Write_Data_Set_Moji.
            If Val(TextBox25.Text) <> 0 Then
                .Append(Write_Data_Set_Ten(dblTen_8, 0, UBound(dblTen_8)))
            End If

        End With

    End Sub

    ''' <summary>
    ''' Walks every index of strMoji and appends one block per shown label to Write_Data_Moji,
    ''' either a plain text block or a dimension block that carries a segment from
    ''' Write_Data_Set_Sunpo.
    ''' </summary>
    Public Sub Write_Data_Set_Moji()

        Dim bln_Flg As Boolean = False
        Dim blnMOji_ICHI As Boolean
        Dim intMojiSyu As Short
        Dim inti As Short


        ' With nothing selected the character type comes from CL.gcn; otherwise the index is
        ' shifted to be 1-based, so item 0 gives 1.
        If Combo1.SelectedIndex = -1 Then
            intMojiSyu = CL.gcn
        Else
            intMojiSyu = Combo1.SelectedIndex + 1
        End If

        For inti = 0 To UBound(strMoji)
            ' Cleared on each pass because Write_Data_Set_Sunpo also writes this shared field, and
            ' an index that sets no segment must not reuse the last one.
            Sunpou_Sen = ""
            Select Case inti
                ' These indices are plain labels written only when their Check1 box is checked,
                ' with no segment line.
                Case 12, 13, 15, 16

                    If Check1.Item(inti).CheckState = System.Windows.Forms.CheckState.Checked Then
                        With Write_Data_Moji
                            .Append("cn")
                            .Append(ControlChars.Quote)
                            .Append("$<")
                            .Append(Sunpou.Font)
                            .Append(">")
                            .Append(ControlChars.NewLine)
                            .Append("cn")
                            ' Plain labels use the type from Combo1, while dimension labels below
                            ' use Sunpou.MOJINO.
                            .Append(CStr(intMojiSyu))
                            .Append(ControlChars.NewLine)
                            .Append("ch ")
                            .Append(CStr(dblMoji(inti, 0)))
                            .Append(" ")
                            .Append(CStr(dblMoji(inti, 1)))
                            .Append(" ")
                            ' bytMoji_Houkou holds each label's direction code, which indexes
                            ' strMojiStr for the text written into the command.
                            .Append(strMojiStr(bytMoji_Houkou(inti)))
                            .Append(" ")
                            .Append(ControlChars.Quote)
                            .Append(strMoji(inti))
                            .Append(ControlChars.NewLine)
                        End With

                    End If


                ' Indices 14, 19 and 20 are never written.
                Case 14, 19, 20

                Case Else


                    ' Without Dansa, labels 0 and 1 are always hidden. With Dansa, label 0 shows
                    ' when its value is non-zero, and label 1 shows only when Hazure is also set.
                    If blnSurabu_Dansa = False Then
                        Select Case inti
                            Case 0, 1
                                blnMOji_ICHI = False
                            Case Else
                                blnMOji_ICHI = True
                        End Select
                    Else
                        Select Case inti
                            Case 0
                                If Val(strMoji(inti)) = 0 Then
                                    blnMOji_ICHI = False
                                Else
                                    blnMOji_ICHI = True
                                End If
                            Case 1
                                ' Or evaluates both sides; for example, Hazure set with strMoji(1)
                                ' = "0" still hides the label.
                                If blnSurabu_Hazure = False Or Val(strMoji(inti)) = 0 Then
                                    blnMOji_ICHI = False
                                Else
                                    blnMOji_ICHI = True
                                End If

                            Case Else
                                blnMOji_ICHI = True
                        End Select
                    End If

                    If blnMOji_ICHI = True Then
                        ' Each label index is tied to two rows of one point array; pairs like (1,
                        ' 0) run the segment from the higher row back to the lower one.
                        Select Case inti
                            Case 0
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_0, 0, 1)
                            Case 1
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_0, 1, 2)
                            Case 2
                                ' Label 2 is skipped only when both text boxes are zero, matching
                                ' the "00" case where no dblTen_1 points are written.
                                If Val(TextBox3.Text) = 0 And Val(TextBox4.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_1, 1, 2)
                                End If
                            Case 3
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_1, 0, 1)
                            Case 4
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_1, 2, 3)
                            Case 18
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_2, 0, 1)
                            Case 8
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_3, 1, 0)
                            Case 9
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_3, 2, 1)
                            Case 7
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_4, 1, 0)
                            Case 17
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_4, 2, 1)
                            Case 5
                                If Val(TextBox6.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_5, 1, 0)
                                End If
                            Case 6
                                If Val(TextBox6.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_5, 2, 1)
                                End If
                            Case 10
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_6, 1, 0)
                            Case 11
                                Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_6, 2, 1)

                            Case 21
                                If Val(TextBox21.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_7, 0, 1)
                                End If
                            Case 22
                                If Val(TextBox22.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_7, 1, 2)
                                End If
                            Case 23
                                If Val(TextBox23.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_7, 2, 3)
                                End If
                            Case 24
                                If Val(TextBox24.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_7, 3, 4)
                                End If

                            Case 25
                                If Val(TextBox25.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_7, 4, 5)
                                End If
                            Case 26
                                If Val(TextBox25.Text) = 0 Then
                                    bln_Flg = True
                                Else
                                    Sunpou_Sen = Write_Data_Set_Sunpo(dblTen_8, 1, 0)
                                End If
                            ' An index with no case here keeps an empty Sunpou_Sen, yet its block
                            ' is still written below.
                            Case Else


                        End Select

                        ' Block layout: font line, character type, line type, line colour, "z3",
                        ' "msg", the segment, the "cs x y direction "text" line, and a closing
                        ' "#".
                        If bln_Flg = False Then
                            With Write_Data_Moji
                                .Append("cn")
                                .Append(ControlChars.Quote)
                                .Append("$<")
                                .Append(Sunpou.Font)
                                .Append(">")
                                .Append(ControlChars.NewLine)
                                .Append("cn")
                                .Append(CStr(Sunpou.MOJINO))
                                .Append(ControlChars.NewLine)
                                .Append("lt1")
                                .Append(ControlChars.NewLine)
                                .Append("lc")
                                .Append(CStr(Sunpou.SENColor))
                                .Append(ControlChars.NewLine)
                                .Append("z3")
                                .Append(ControlChars.NewLine)
                                .Append("msg")
                                .Append(ControlChars.NewLine)
                                ' Sunpou_Sen carries its own vbCrLf, so no newline is appended
                                ' after it.
                                .Append(Sunpou_Sen)

                                .Append("cs ")
                                .Append(CStr(dblMoji(inti, 0)))
                                .Append(" ")
                                .Append(CStr(dblMoji(inti, 1)))
                                .Append(" ")
                                .Append(strMojiStr(bytMoji_Houkou(inti)))
                                .Append(" ")
                                .Append(ControlChars.Quote)
                                .Append(strMoji(inti))
                                .Append(ControlChars.NewLine)
                                .Append("#")
                                .Append(ControlChars.NewLine)
                            End With
                        Else
                            ' Reset here so a skip for one index does not carry into the next.
                            bln_Flg = False
                        End If
                    End If


            End Select
        Next

    End Sub

    ''' <summary>
    ''' Returns "xs ys xe ye" plus vbCrLf from the two given rows and also leaves that string in
    ''' Sunpou_Sen; for rows 1, 0 of dblTen_3 the start point is row 1.
    ''' </summary>
    Public Function Write_Data_Set_Sunpo(ByRef youso(,) As Double, ByRef int_Start As Short, ByRef int_End As Short) As String

        Sunpou_Sen = CStr(youso(int_Start, 0)) & " " & _
                     CStr(youso(int_Start, 1)) & " " & _
                     CStr(youso(int_End, 0)) & " " & _
                     CStr(youso(int_End, 1)) & vbCrLf

        Write_Data_Set_Sunpo = Sunpou_Sen

    End Function
    ''' <summary>
    ''' Measures text by its code page 932 byte count, so a two-byte character counts twice a
    ''' one-byte one. Width is bytes × hcw / 2 plus (bytes − 1) × hcd / 2, scaled by CL.hs(CL.glg +
    ''' 1); "AB" gives (hcw + hcd / 2) × scale, and an empty string gives −hcd / 2 × scale.
    ''' </summary>
    Public Function Mojiretsu_Haba_Calc(ByVal Mojiretsu As String, ByVal Moji_Type As Short) As Double

        Mojiretsu_Haba_Calc = (System.Text.Encoding.GetEncoding(932).GetByteCount(Mojiretsu) * CL.hcw(Moji_Type) / 2 + (System.Text.Encoding.GetEncoding(932).GetByteCount(Mojiretsu) - 1) * CL.hcd(Moji_Type) / 2) * CL.hs(CL.glg + 1)

    End Function
    ''' <summary>
    ''' Returns True when the text is at least as long as the gap between the two points along the
    ''' chosen axis, and False when it fits with room to spare. In both cases it sets dblMoji_X and
    ''' dblMoji_Y, and any Houkou other than "x" takes the vertical branch.
    ''' </summary>
    Public Function Moji_Ichi(ByVal Str_moji As String, ByRef x(,) As Double, ByVal Kiten_1 As Short, ByVal Kiten_2 As Short, ByVal Houkou As String) As Boolean

        Moji_Ichi = False
        If Houkou = "x" Then
            If Math.Abs(x(Kiten_2, 0) - x(Kiten_1, 0)) - Mojiretsu_Haba_Calc(Str_moji, Sunpou.MOJINO) > 0 Then
                Moji_Ichi = False

            Else
                Moji_Ichi = True
            End If
            ' Centres the text in the gap: for x values 0 and 100 and a width of 40, the result is
            ' 0 + (100 − 40) / 2 = 30, with Y raised by HANARE times the scale.
            dblMoji_X = x(Kiten_1, 0) + (Math.Abs(x(Kiten_2, 0) - x(Kiten_1, 0)) - Mojiretsu_Haba_Calc(Str_moji, Sunpou.MOJINO)) / 2
            dblMoji_Y = x(Kiten_1, 1) + (Sunpou.HANARE * CL.hs(CL.glg + 1))

        Else
            If Math.Abs(x(Kiten_2, 1) - x(Kiten_1, 1)) - Mojiretsu_Haba_Calc(Str_moji, Sunpou.MOJINO) > 0 Then
                Moji_Ichi = False

            Else
                Moji_Ichi = True
            End If
            dblMoji_X = x(Kiten_1, 0) - (Sunpou.HANARE * CL.hs(CL.glg + 1))
            ' This branch uses the signed y difference rather than Abs, so the centring follows
            ' the order of Kiten_1 and Kiten_2, and X is offset by HANARE to the left.
            dblMoji_Y = x(Kiten_1, 1) + (x(Kiten_2, 1) - x(Kiten_1, 1) - Mojiretsu_Haba_Calc(Str_moji, Sunpou.MOJINO)) / 2
        End If

    End Function

    ''' <summary>
    ''' Combo2 indices −1, 0 and 1 keep codes 0 and 1; indices 2 and 3 map 0 to 2 and 1 to 3. Any
    ''' other code or index returns the Byte default of 0.
    ''' </summary>
    Public Function Moji_Hanten_Calc(ByVal Moji_Houkou As Byte) As Byte
        Select Case Combo2.SelectedIndex
            Case -1, 0
                Select Case Moji_Houkou
                    Case 0
                        Moji_Hanten_Calc = 0
                    Case 1
                        Moji_Hanten_Calc = 1
                End Select
            Case 1
                Select Case Moji_Houkou
                    Case 0
                        Moji_Hanten_Calc = 0
                    Case 1
                        Moji_Hanten_Calc = 1
                End Select
            Case 2
                Select Case Moji_Houkou
                    Case 0
                        Moji_Hanten_Calc = 2
                    Case 1
                        Moji_Hanten_Calc = 3
                End Select
            Case 3
                Select Case Moji_Houkou
                    Case 0
                        Moji_Hanten_Calc = 2
                    Case 1
                        Moji_Hanten_Calc = 3
                End Select
        End Select

    End Function

    ''' <summary>
    ''' Turns each of the four directions by the rotation, including 2 and 3 from
    ''' Moji_Hanten_Calc.
    ''' </summary>
    Public Function Moji_Kaiten(ByVal Moji_Houkou As Byte) As Byte
        ' Works as modular steps on codes 0–3: indices 0 and 4 add 2, index 1 adds 3, index 3 adds
        ' 1, and −1 or 2 leaves the code unchanged. Codes above 3 under a turning index, or an
        ' index not listed, return 0.
        Select Case Combo3.SelectedIndex
            Case -1
                Moji_Kaiten = Moji_Houkou
            Case 0, 4
                Select Case Moji_Houkou

                    Case 0
                        Moji_Kaiten = 2

                    Case 1
                        Moji_Kaiten = 3
                    Case 2
                        Moji_Kaiten = 0
                    Case 3
                        Moji_Kaiten = 1

                End Select
            Case 1
                Select Case Moji_Houkou

                    Case 0
                        Moji_Kaiten = 3
                    Case 1
                        Moji_Kaiten = 0
                    Case 2
                        Moji_Kaiten = 1
                    Case 3
                        Moji_Kaiten = 2
                End Select
            Case 2
                Moji_Kaiten = Moji_Houkou

            Case 3
                Select Case Moji_Houkou

                    Case 0
                        Moji_Kaiten = 1

                    Case 1
                        Moji_Kaiten = 2
                    Case 2
                        Moji_Kaiten = 3
                    Case 3
                        Moji_Kaiten = 0
                End Select

        End Select


    End Function

    ''' <summary>
    ''' Flips first and then rotates; for example, Combo2 = 2, Combo3 = 1 and code 1 gives 3 after
    ''' the flip and (3 + 3) mod 4 = 2 after the turn.
    ''' </summary>
    Public Function Moji_Houkou_Henkan(ByVal Moji_Houkou As Byte) As Byte

        Select Case Combo2.SelectedIndex
            Case -1, 0
                Moji_Houkou_Henkan = Moji_Houkou
            Case Else
                Moji_Houkou_Henkan = Moji_Hanten_Calc(Moji_Houkou)
        End Select
        Select Case Combo3.SelectedIndex
            Case -1, 2

            Case Else
                Moji_Houkou_Henkan = Moji_Kaiten(Moji_Houkou_Henkan)

        End Select

    End Function
    ''' <summary>
    ''' Writes the form's state to haridan.dat as one keyless value per line, so the sequence of
    ''' PrintLine calls is itself the file layout and moving one shifts every later line.
    ''' </summary>
    Public Sub Data_Write()


        Dim fnum As Integer
        Dim inti As Short
        Dim Err As Exception
        Try

            fnum = FreeFile()
            ' The folder string is joined to the file name directly, so it must already end with a
            ' separator; Output mode replaces any existing file.
            FileOpen(fnum, Working_Array.strOutPutFoldName + "haridan.dat", OpenMode.Output)

            PrintLine(fnum, Me.Text)
            ' Text boxes 0–20 go first, and 21–26 come later after the colour name.
            For inti = 0 To 20
                PrintLine(fnum, Textbox(inti).Text)

            Next
            For inti = 0 To 18
                PrintLine(fnum, Check1.Item(inti).CheckState)

            Next

            PrintLine(fnum, Combo1.SelectedIndex)
            PrintLine(fnum, Combo2.SelectedIndex)
            PrintLine(fnum, Combo3.SelectedIndex)
            PrintLine(fnum, ComboBox40.SelectedIndex)
            PrintLine(fnum, ComboBox50.SelectedIndex)
            PrintLine(fnum, ComboBox41.SelectedIndex)
            PrintLine(fnum, ComboBox51.SelectedIndex)
            PrintLine(fnum, ComboBox42.SelectedIndex)
            PrintLine(fnum, ComboBox52.SelectedIndex)
            PrintLine(fnum, ComboBox43.SelectedIndex)
            PrintLine(fnum, ComboBox53.SelectedIndex)
            PrintLine(fnum, Check2.CheckState)
            PrintLine(fnum, PictureBox1.BackColor.Name)

            For inti = 21 To 26
                PrintLine(fnum, Textbox(inti).Text)

            Next

            PrintLine(fnum, strBeamFile_Name)

        Catch Err
            System.Windows.Forms.MessageBox.Show(Err.Message, Me.Text, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            If Working_Array.blnCheckState = True Then
                ' Stop breaks into the debugger only when Working_Array.blnCheckState is set;
                ' otherwise the user just sees the message.
                Stop
            End If
        Finally

            ' FileClose with no argument closes every file opened by FileOpen, so it runs even
            ' when FileOpen itself failed.
            FileClose()
        End Try

    End Sub

End Class
