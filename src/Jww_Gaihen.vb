''' <summary>
''' Reads a text file line by line and sorts its records into typed arrays of points, marked points,
''' line segments, circles and three kinds of arc records. Read is the only entry point and must run
''' before the arrays are used, because it resets every array and count. Lines before the first line
''' starting with "#" are header settings, kept in public fields such as hs, hcw, hch, hcd, glg and
''' Kiten_X/Kiten_Y. Lines after it either update the current group, layer, type, color and width,
''' or carry geometry that is split on spaces and passed with those current values to a Get_ method.
''' Each Get_ method grows its array by one, so slot 0 stays empty and each count equals the array's
''' upper bound.
''' </summary>
Class Jww_Gaihen
    Public strFile_name As String
    Dim i As Short
    Dim buff As String
    Public hs
    Public hcw
    Public hch
    Public hcd
    Dim hp1
    Dim lg
    Public glg
    Dim lt
    Public glt
    Dim ly
    Public gly
    Dim lc
    Public glc
    Dim cn
    Dim IN_FileName As String
    Dim OUT_filename As String
    Dim Fold As String

    Dim Pai As Double
    Dim enter As String
    Dim ok As Boolean
    Dim err_no As Byte
    ''' <summary>
    ''' Plain point record with group, layer, color and one coordinate, filled by Get_Ten from a
    ''' three-token pt line.
    ''' </summary>
    Private Structure Ten
        Dim lg As Byte
        Dim ly As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
    End Structure
    ''' <summary>
    ''' Marked point record with an added Short type and Short angle, filled by Get_Ten_Mark from a
    ''' longer pt line.
    ''' </summary>
    Private Structure Ten_Mark
        Dim lg As Byte
        Dim ly As Byte
        Dim ty As Short
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        Dim kaku As Short
    End Structure
    ''' <summary>
    ''' Segment record with two endpoints and a width, filled from body lines that begin with a
    ''' space.
    ''' </summary>
    Private Structure Sen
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
    ''' <summary>
    ''' Full circle record, filled from a ci line with exactly four tokens.
    ''' </summary>
    Private Structure En
        Dim lg As Byte
        Dim ly As Byte
        Dim ty As Byte
        Dim color As Byte
        Dim x1 As Double
        Dim y1 As Double
        Dim hankei As Double
        Dim lw As Short
    End Structure
    ''' <summary>
    ''' Enko, Daen and Daenko share one layout, and Read picks which array gets a seven-field ci
    ''' record by comparing its field values.
    ''' </summary>
    Private Structure Enko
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
    Private Structure Daen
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
    Private Structure Moji_Array
        Dim strFont As String
        Dim Type As Short
    End Structure
    Private Structure Point
        Dim x As Double
        Dim y As Double
    End Structure

    Private Structure Daenko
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
    ''' <summary>
    ''' After Read, each array holds an empty slot 0, and real entries sit at indexes 1 through the
    ''' matching count.
    ''' </summary>
    Dim Point_j() As Ten
    Dim Point_Mark() As Ten_Mark

    Dim Line_j() As Sen
    Dim En_j() As En
    Dim Enko_j() As Enko
    Dim Daen_j() As Daen
    Dim Daenko_j() As Daenko
    Dim Point_count As Integer
    Dim Point_Mark_count As Integer
    Public line_count As Integer
    Dim En_count As Integer
    Dim Enko_count As Integer
    Dim Daen_count As Integer
    Dim Daenko_count As Integer

    ''' <summary>
    ''' Lg_name is indexed by one hex digit (0 to 15), and Ly_name by group digit and layer digit,
    ''' both filled from lgn and lyn body lines.
    ''' </summary>
    Dim Lg_name(15) As String
    Dim Ly_name(15, 15) As String
    Dim lgnum As Byte
    Dim lynum As Byte
    Dim pn

    Dim dum_data

    Dim stremessage As String
    Dim data_check As Boolean

    Dim Read_dum As String

    Dim Lcolor(15, 2) As String
    Dim Jwf_check As Boolean
    Dim Jwf_File_name As String

    Dim col_count As Short
    Dim row_count As Short
    Dim pt
    Dim ci
    Dim work_dum
    Dim lw As Short
    Dim glw As Short
    Dim col_line As Short
    Dim fl As Boolean
    ''' <summary>
    ''' Taken from tokens 3 and 4 of the hp1 header line, and Val turns non-numeric text into 0.
    ''' </summary>
    Public Kiten_X As Double
    Public Kiten_Y As Double
    Dim FullPass_File_name As String
    Dim gMoji
    Public gcn
    Dim udtMoji As Moji_Array
    Dim gcn_Color As Short

    Dim intFreeFile As Short

    ''' <summary>
    ''' Returns True once end of file is reached and False after any exception, which is shown in a
    ''' message box, and the file is closed on both paths.
    ''' </summary>
    Public Function Read(ByVal strFile_name As String) As Boolean
        ' Counts and arrays are reset so that a second call does not append to the previous file's
        ' data.
        Point_count = 0
        Point_Mark_count = 0
        line_count = 0
        En_count = 0
        Enko_count = 0
        Daen_count = 0
        Daenko_count = 0
        fl = False

        ' ReDim to (0) leaves one element, so UBound starts at 0 and the first Get_ call writes
        ' index 1.
        ReDim Point_j(0)
        ReDim Point_Mark(0)
        ReDim Line_j(0)
        ReDim En_j(0)
        ReDim Enko_j(0)
        ReDim Daen_j(0)
        ReDim Daenko_j(0)
        Try
            intFreeFile = FreeFile()
            FileOpen(intFreeFile, strFile_name, OpenMode.Input)
            Do While Not EOF(intFreeFile)
                buff = LineInput(intFreeFile)
                If fl = False Then
                    ' The stored name is the whole line with every "file=" removed, not only the
                    ' leading one.
                    If Mid(buff, 1, 2) = "fi" Then
                        FullPass_File_name = Replace(buff, "file=", "")
                    End If
                    ' Both Select blocks run on every header line, first on three-character
                    ' prefixes and then on two-character ones.
                    Select Case Mid(buff, 1, 3)
                        Case "hcw"
                            hcw = Split(buff, " ")
                        Case "hch"
                            hch = Split(buff, " ")
                        Case "hcd"
                            hcd = Split(buff, " ")
                        Case "hp1"
                            hp1 = Split(buff, " ")
                            ' Needs at least five space-separated tokens, for example "hp1 a b 10
                            ' 20" gives Kiten_X = 10 and Kiten_Y = 20.
                            Kiten_X = Val(hp1(3))
                            Kiten_Y = Val(hp1(4))
                    End Select
                    Select Case Mid(buff, 1, 2)
                        Case "hs"
                            hs = Split(buff, " ")
                        Case "lg"
                            ' Reads the single character after "lg" as a hex digit, so "lgA" gives
                            ' 10, and a non-hex character gives 0.
                            glg = Val("&H" + Mid(buff, 3, 1))
                        Case "pn"
                            pn = Val(Mid(buff, 3))
                        Case "ly"
                            gly = Val(Mid(buff, 3))
                        Case "lt"
                            glt = Val(Mid(buff, 3))
                        Case "lc"
                            glc = Val(Mid(buff, 3))
                        Case "lw"
                            glw = Mid(buff, 3)
                        Case "cn"
                            ' The third character decides the case: a quote marks a font name, and
                            ' "cn0" carries sizes written into slot 0 of hcw, hch and hcd plus a
                            ' color. Those three fields must already hold split arrays from
                            ' earlier header lines, or the exception ends Read with False.
                            Select Case Mid(buff, 1, 3)
                                Case "cn" & ControlChars.Quote
                                    udtMoji.strFont = Mid(buff, 3)
                                Case "cn0"
                                    gcn = Mid(buff, 3, 1)
                                    gMoji = Split(buff, " ")
                                    hcw(0) = gMoji(1)
                                    hch(0) = gMoji(2)
                                    hcd(0) = gMoji(3)
                                    gcn_Color = gMoji(4)
                                Case Else
                                    gcn = Mid(buff, 3)
                            End Select
                    End Select
                End If

                ' The "#" line only switches to body mode, and its own body parsing is skipped
                ' because the Else branch is not taken in the same pass.
                If fl = False Then
                    If Left(buff, 1) = "#" Then
                        fl = True
                    End If
                Else
                    Select Case Mid(buff, 1, 2)
                        Case "lg"
                            ' An "lgn" line names whichever group the last "lg" line selected, so
                            ' it must come after that line.
                            If Mid(buff, 1, 3) <> "lgn" Then
                                lg = Val("&H" + Mid(buff, 3, 1))
                                lgnum = Val("&h" + Mid(buff, 3, 1))
                            Else
                                Lg_name(lgnum) = Mid(buff, 4)
                            End If
                        Case "ly"
                            ' lynum uses only the first hex digit after "ly", and it selects the
                            ' Ly_name slot for the following "lyn" line.
                            If Mid(buff, 1, 3) <> "lyn" Then
                                ly = "&h" + Mid(buff, 3)
                                lynum = Val("&h" + Mid(buff, 3, 1))
                            Else
                                Ly_name(lgnum, lynum) = Mid(buff, 4)
                            End If

                        ' pn, lt, lc and lw are sticky: they apply to every later geometry line
                        ' until they are replaced.
                        Case "pn"
                            pn = Val(Mid(buff, 3))
                        Case "lt"
                            lt = Val(Mid(buff, 3))
                        Case "lc"
                            lc = Val(Mid(buff, 3))
                        Case "lw"
                            lw = Mid(buff, 3)
                        ' Three tokens (UBound 2) give a plain point that takes pn as its color.
                        ' Any other count gives a marked point using tokens 1 and 2 as
                        ' coordinates, 4 as angle and 7 as type, so it needs at least eight tokens
                        ' or Read fails.
                        Case "pt"
                            pt = Split(buff, " ")
                            Select Case UBound(pt)
                                Case 2
                                    Get_Ten(lg, ly, pn, pt(1), pt(2))
                                Case Else
                                    Get_Ten_Mark(lg, ly, pt(7), pn, pt(1), pt(2), pt(4))
                            End Select
                        ' Four tokens give a circle with center from tokens 1 and 2 and radius
                        ' from token 3. With eight tokens, token 6 equal to 1 selects Enko,
                        ' otherwise equal tokens 4 and 5 select Daen, otherwise Daenko. For
                        ' example "ci 0 0 5 0 0 2 0" goes to Daen. Other token counts are ignored.
                        Case "ci"
                            ci = Split(buff, " ")
                            Select Case UBound(ci)
                                Case 3

                                    Get_En(lg, ly, lt, lc, ci(1), ci(2), ci(3), lw)
                                    data_check = True

                                Case 7
                                    If ci(6) = 1 Then
                                        Get_Enko(lg, ly, lt, lc, ci(1), ci(2), ci(3), ci(4), ci(5), ci(6), ci(7), lw)
                                        data_check = True
                                    Else
                                        If ci(4) = ci(5) Then
                                            Get_Daen(lg, ly, lt, lc, ci(1), ci(2), ci(3), ci(4), ci(5), ci(6), ci(7), lw)
                                            data_check = True
                                        Else
                                            Get_Daenko(lg, ly, lt, lc, ci(1), ci(2), ci(3), ci(4), ci(5), ci(6), ci(7), lw)
                                            data_check = True
                                        End If
                                    End If

                            End Select
                        ' A leading space makes token 0 empty, so " 0 0 100 50" yields endpoints
                        ' (0,0) and (100,50). Body lines matching no case are skipped.
                        Case Else
                            If Mid(buff, 1, 1) = " " Then
                                dum_data = Split(buff, " ")
                                Get_Sen(lg, ly, lt, lc, dum_data(1), dum_data(2), dum_data(3), dum_data(4), lw)
                                data_check = True
                            End If
                    End Select
                End If
            Loop
        Catch ex As Exception
            ' The message box uses haridan1.Text as its caption.
            MessageBox.Show(ex.Message, haridan1.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Finally
            ' FileClose with no argument closes every file opened through FileOpen, not only this
            ' one.
            FileClose()
        End Try
        ' Also returns True when the file has no "#" line, in which case only header fields are
        ' set and every count stays 0.
        Return True
    End Function
    ''' <summary>
    ''' Arguments arrive as parsed text or Object and are converted to the ByRef types on the call,
    ''' so a color above 255 throws OverflowException, which Read catches. The new point is written
    ''' at index Point_count, which is the new upper bound.
    ''' </summary>
    Public Sub Get_Ten(ByRef Ten_Lg As Byte, ByRef Ten_Ly As Byte, ByRef Ten_Color As Byte, ByRef Ten_x1 As Double, ByRef Ten_y1 As Double)
        Point_count = UBound(Point_j) + 1
        ReDim Preserve Point_j(Point_count)
        Dim i As Integer = Point_count

        Point_j(i).lg = Ten_Lg
        Point_j(i).ly = Ten_Ly
        Point_j(i).color = Ten_Color
        Point_j(i).x1 = Ten_x1
        Point_j(i).y1 = Ten_y1

    End Sub
    ''' <summary>
    ''' Same grow-by-one pattern as Get_Ten, with type and angle narrowed to Short.
    ''' </summary>
    Public Sub Get_Ten_Mark(ByRef Ten_Mark_Lg As Byte, ByRef Ten_Mark_Ly As Byte, ByRef Ten_Mark_Ty As Short, ByRef Ten_Mark_Color As Byte, ByRef Ten_Mark_x1 As Double, ByRef Ten_Mark_y1 As Double, ByRef Ten_Mark_kaku As Short)
        Point_Mark_count = UBound(Point_Mark) + 1
        ReDim Preserve Point_Mark(Point_Mark_count)
        Dim i As Integer = Point_Mark_count

        Point_Mark(i).lg = Ten_Mark_Lg
        Point_Mark(i).ly = Ten_Mark_Ly
        Point_Mark(i).ty = Ten_Mark_Ty
        Point_Mark(i).color = Ten_Mark_Color
        Point_Mark(i).x1 = Ten_Mark_x1
        Point_Mark(i).y1 = Ten_Mark_y1
        Point_Mark(i).kaku = Ten_Mark_kaku

    End Sub
    ''' <summary>
    ''' line_count is public, so callers can read it as the last valid index of Line_j.
    ''' </summary>
    Public Sub Get_Sen(ByRef Sen_Lg As Byte, ByRef Sen_Ly As Byte, ByRef Sen_Ty As Byte, ByRef Sen_Color As Byte, ByRef Sen_x1 As Double, ByRef Sen_y1 As Double, ByRef Sen_x2 As Double, ByRef Sen_y2 As Double, ByRef Sen_lw As Short)
        line_count = UBound(Line_j) + 1
        ReDim Preserve Line_j(line_count)
        Dim i As Integer = line_count
        Line_j(i).lg = Sen_Lg
        Line_j(i).ly = Sen_Ly
        Line_j(i).ty = Sen_Ty
        Line_j(i).color = Sen_Color
        Line_j(i).x1 = Sen_x1
        Line_j(i).y1 = Sen_y1
        Line_j(i).x2 = Sen_x2
        Line_j(i).y2 = Sen_y2
        Line_j(i).lw = Sen_lw

    End Sub
    ''' <summary>
    ''' Appends one circle at index En_count, with lt passed in as the type and lc as the color.
    ''' </summary>
    Public Sub Get_En(ByRef En_Lg As Byte, ByRef En_Ly As Byte, ByRef En_Ty As Byte, ByRef En_Color As Byte, ByRef En_x1 As Double, ByRef En_y1 As Double, ByRef En_Hankei As Double, ByRef En_lw As Short)
        En_count = UBound(En_j) + 1
        ReDim Preserve En_j(En_count)
        Dim i As Integer = En_count
        En_j(i).lg = En_Lg
        En_j(i).ly = En_Ly
        En_j(i).ty = En_Ty
        En_j(i).color = En_Color
        En_j(i).x1 = En_x1
        En_j(i).y1 = En_y1
        En_j(i).hankei = En_Hankei
        En_j(i).lw = En_lw

    End Sub
    ''' <summary>
    ''' Appends at index Enko_count, keeping start and end angle, the value compared with 1 in Read,
    ''' and tilt exactly as parsed.
    ''' </summary>
    Public Sub Get_Enko(ByRef Enko_Lg As Byte, ByRef Enko_Ly As Byte, ByRef Enko_Ty As Byte, ByRef Enko_Color As Byte, ByRef Enko_x1 As Double, ByRef Enko_y1 As Double, ByRef Enko_Hankei As Double, ByRef Enko_S_kaku As Double, ByRef Enko_E_kaku As Double, ByRef Enko_Henpei As Double, ByRef Enko_Katamuki As Double, ByRef Enko_lw As Short)
        Enko_count = UBound(Enko_j) + 1
        ReDim Preserve Enko_j(Enko_count)
        Dim i As Integer = Enko_count
        Enko_j(i).lg = Enko_Lg
        Enko_j(i).ly = Enko_Ly
        Enko_j(i).ty = Enko_Ty
        Enko_j(i).color = Enko_Color
        Enko_j(i).x1 = Enko_x1
        Enko_j(i).y1 = Enko_y1
        Enko_j(i).hankei = Enko_Hankei
        Enko_j(i).S_kaku = Enko_S_kaku
        Enko_j(i).E_kaku = Enko_E_kaku
        Enko_j(i).Henpei = Enko_Henpei
        Enko_j(i).Katamuki = Enko_Katamuki
        Enko_j(i).lw = Enko_lw
    End Sub
    ''' <summary>
    ''' Reached only when the start and end fields of the ci line are equal, and it stores the
    ''' record like Get_Enko.
    ''' </summary>
    Public Sub Get_Daen(ByRef Daen_Lg As Byte, ByRef Daen_Ly As Byte, ByRef Daen_Ty As Byte, ByRef Daen_Color As Byte, ByRef Daen_x1 As Double, ByRef Daen_y1 As Double, ByRef Daen_Hankei As Double, ByRef Daen_S_kaku As Double, ByRef Daen_E_kaku As Double, ByRef Daen_Henpei As Double, ByRef Daen_Katamuki As Double, ByRef Daen_lw As Short)
        Daen_count = UBound(Daen_j) + 1
        ReDim Preserve Daen_j(Daen_count)
        Dim i As Integer = Daen_count
        Daen_j(i).lg = Daen_Lg
        Daen_j(i).ly = Daen_Ly
        Daen_j(i).ty = Daen_Ty
        Daen_j(i).color = Daen_Color
        Daen_j(i).x1 = Daen_x1
        Daen_j(i).y1 = Daen_y1
        Daen_j(i).hankei = Daen_Hankei
        Daen_j(i).S_kaku = Daen_S_kaku
        Daen_j(i).E_kaku = Daen_E_kaku
        Daen_j(i).Henpei = Daen_Henpei
        Daen_j(i).Katamuki = Daen_Katamuki
        Daen_j(i).lw = Daen_lw
    End Sub
    ''' <summary>
    ''' Receives the seven-field ci records that neither earlier test in Read accepted, and stores
    ''' them in the same layout.
    ''' </summary>
    Public Sub Get_Daenko(ByRef Daenko_Lg As Byte, ByRef Daenko_Ly As Byte, ByRef Daenko_Ty As Byte, ByRef Daenko_Color As Byte,
                      ByRef Daenko_x1 As Double, ByRef Daenko_y1 As Double, ByRef Daenko_Hankei As Double,
                      ByRef Daenko_S_kaku As Double, ByRef Daenko_E_kaku As Double, ByRef Daenko_Henpei As Double, ByRef Daenko_Katamuki As Double, ByRef Daenko_lw As Short)
        Daenko_count = UBound(Daenko_j) + 1
        ReDim Preserve Daenko_j(Daenko_count)
        Dim i As Integer = Daenko_count
        Daenko_j(i).lg = Daenko_Lg
        Daenko_j(i).ly = Daenko_Ly
        Daenko_j(i).ty = Daenko_Ty
        Daenko_j(i).color = Daenko_Color
        Daenko_j(i).x1 = Daenko_x1
        Daenko_j(i).y1 = Daenko_y1
        Daenko_j(i).hankei = Daenko_Hankei
        Daenko_j(i).S_kaku = Daenko_S_kaku
        Daenko_j(i).E_kaku = Daenko_E_kaku
        Daenko_j(i).Henpei = Daenko_Henpei
        Daenko_j(i).Katamuki = Daenko_Katamuki
        Daenko_j(i).lw = Daenko_lw
    End Sub

End Class
