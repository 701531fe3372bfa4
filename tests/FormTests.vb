Imports System.Drawing

''' <summary>The main form's own jobs: its start, 中止, 設定, the beam list and the boxes that follow each other.</summary>
Public Class FormTests

    ''' <summary>
    ''' Each case swaps the copied jwc_temp.txt's "cn3" line for TextLine before the form opens, so
    ''' only Label37 differs between the cases; every other value checked must be the same whichever
    ''' text line the form read.
    ''' </summary>
    <Theory>
    <InlineData("cn3", "【文字種 3】")>
    <InlineData("cn0 4 5 0.25 2", "【任意サイズ】")>
    Public Sub Start_ShowsJwCadsTextTypeAndTheLastInputs(ByVal TextLine As String, ByVal Shown As String)
        Session.Run(Sub(s)
                        ' Only a line equal to "cn3" is replaced and all others are written back
                        ' in order; the rewrite has to come before Open, as the form reads the
                        ' file when it starts.
                        File.WriteAllLines("jwc_temp.txt", File.ReadAllLines("jwc_temp.txt").Select(Function(l) If(l = "cn3", TextLine, l)))
                        ' Open(False) keeps TextBox1 at the width the form starts with; with the
                        ' default, Open would set it to 400 and the "200" check below would fail.
                        Dim f = s.Open(False)
                        Assert.Equal(Shown, f.Label37.Text)
                        Assert.Equal(2, f.Combo1.SelectedIndex)
                        Assert.Equal({"G14", "200", "1000"}, {f.TextBox12.Text, f.TextBox1.Text, f.TextBox5.Text})
                        ' Colours are compared by ToArgb because Color equality also compares the
                        ' name, so Color.Silver would not equal an unnamed colour of the same
                        ' value.
                        Assert.Equal(Color.Silver.ToArgb(), f.PictureBox1.BackColor.ToArgb())
                        ' Jw_cad's colour 1, COLORREF FF8000: blue FF, green 80, red 00
                        Assert.Equal(Color.FromArgb(0, &H80, &HFF), Working_Array.ColorType(1))
                        Assert.Empty(s.Messages)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_EndsWritingNothing()
        Session.Run(Sub(s)
                        ' The bytes are taken before the form opens, so a write during start or
                        ' cancel shows as a difference at the end.
                        Dim Before = File.ReadAllBytes("haridan.dat")
                        Dim f = s.Open()
                        f.Command2.PerformClick()
                        Assert.False(f.Visible)
                        ' Drawing returns Nothing only while temp.txt does not exist, so this
                        ' proves no drawing was written.
                        Assert.Null(s.Drawing())
                        Assert.Equal(Before, File.ReadAllBytes("haridan.dat"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Settings_SavedValuesAreDrawnWith()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.Command3.PerformClick()
                        Dim Settings = Application.OpenForms.OfType(Of haridan2)().Single()
                        Assert.Equal("300", Settings.TextBox7.Text)
                        Settings.TextBox7.Text = "500"
                        Settings.Command1.PerformClick()
                        Assert.True(Settings.IsDisposed)
                        Dim Saved = File.ReadAllLines("haridan2.dat")
                        Assert.Contains("梁断面作図", Saved(0))
                        Assert.Equal("500", Saved(8))
                        f.Command1.PerformClick()
                        ' the datum line now runs 500 past the slab's right end
                        Assert.Equal("-300 500 2820 500", s.Drawing()(4))
                    End Sub)
    End Sub

    ''' <summary>Loads a list through 梁データ読込, typing its name into the file dialog. Each beam is "name level width height"; with none given, G1 and G2.</summary>
    Private Shared Sub LoadBeams(ByVal s As Session, ByVal Header As String, ByVal ParamArray Beams() As String)
        If Beams.Length = 0 Then Beams = {"G1 -50 300 600", "G2 100 250 500"}
        ' The header goes first and the spaces in each beam become tabs, so callers write
        ' space-separated beams while the file is tab-separated.
        File.WriteAllLines("beams.txt", {Header}.Concat(Beams.Select(Function(b) b.Replace(" ", vbTab))))
        ' The reply is queued before Command5 is clicked because the file dialog blocks until
        ' Session's timer finds it and runs the next queued reply.
        s.Answer(Sub(Dialog)
                     ' The name box and open button are private, so they are read by reflection
                     ' from the form's CommonDialog1Open object; the Dialog argument, the shown
                     ' window, is not used.
                     Dim Field = Function(Name As String) CType(GetType(FileDialog).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(s.Form.CommonDialog1Open), Control)
                     Field("fileNameComboBox").Text = Path.Combine(s.Folder, "beams.txt")
                     CType(Field("openSaveButton"), Button).PerformClick()
                 End Sub)
        s.Form.CommonDialog1Open.InitialDirectory = s.Folder
        s.Form.Command5.PerformClick()
    End Sub

    <Fact>
    Public Sub BeamList_FillsTheListAndLocksTheSizes()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        LoadBeams(s, "梁記号")
                        Assert.Equal({"G1", "G2"}, f.Combo6.Items.Cast(Of String)())
                        Assert.True(f.Combo6.Enabled)
                        Assert.True(f.TextBox2.ReadOnly AndAlso f.TextBox12.ReadOnly)
                        Assert.Equal("", f.TextBox2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub BeamList_WrongHeaderLoadsNothing()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        ' A header other than 梁記号 loads no beams, so the width keeps its start
                        ' value of 300 and stays editable.
                        LoadBeams(s, "梁")
                        Assert.Empty(f.Combo6.Items)
                        Assert.False(f.TextBox2.ReadOnly)
                        Assert.Equal("300", f.TextBox2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub PickBeam_FillsItsSizesAndLevel()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        LoadBeams(s, "梁記号")
                        f.Combo6.SelectedIndex = 0
                        ' G1's level -50 shows as 50 in TextBox7, and TextBox13 and TextBox19 copy
                        ' the width 300 and height 600, as boxes 13 and 19 follow boxes 2 and 5.
                        Assert.Equal({"G1", "300", "600", "50", "300", "600"}, {f.TextBox12.Text, f.TextBox2.Text, f.TextBox5.Text, f.TextBox7.Text, f.TextBox13.Text, f.TextBox19.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub ClearBeams_UnlocksTheSizesAndTheNextListReplacesTheOld()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        LoadBeams(s, "梁記号")
                        ' Command6 asks before clearing, so a Yes is queued first; with no reply
                        ' queued the timer answers Cancel.
                        s.Answer(DialogResult.Yes)
                        f.Command6.PerformClick()
                        Assert.Equal({"梁データをクリアします。宜しいか？。"}, s.Messages)
                        Assert.False(f.TextBox2.ReadOnly OrElse f.TextBox12.ReadOnly OrElse f.Combo6.Enabled)
                        LoadBeams(s, "梁記号", "C1 -30 350 700")
                        ' The second list holds only C1, so the earlier G1 and G2 were dropped,
                        ' not kept ahead of it.
                        Assert.Equal({"C1"}, f.Combo6.Items.Cast(Of String)())
                        f.Combo6.SelectedIndex = f.Combo6.Items.Count - 1
                        Assert.Equal({"C1", "350", "700", "30"}, {f.TextBox12.Text, f.TextBox2.Text, f.TextBox5.Text, f.TextBox7.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub SizeBoxes_RecomputeTheirTotals()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        ' 18 = 2 + 3 + 4, 13 = 2, and 21 takes what 22 to 25 leave of 18
                        f.TextBox2.Text = "400"
                        ' From 440 = 400 + 40, boxes 3 and 4 add 40; from 180 = 440 - (22 + 23 +
                        ' 24 + 25) with 25 at 70, boxes 22 to 24 hold 190.
                        Assert.Equal({"440", "400", "180", "70"}, {f.TextBox18.Text, f.TextBox13.Text, f.TextBox21.Text, f.TextBox25.Text})
                        ' 17 = 5 + 6, 19 = 5, 15 = 14 - 7 - 5 - max(6, 26)
                        f.TextBox5.Text = "800"
                        ' 820 = 800 + 20 puts box 6 at 20, and 2480 = 14 - 7 - 800 - 20 means box
                        ' 14 less box 7 is 3300.
                        Assert.Equal({"820", "800", "2480"}, {f.TextBox17.Text, f.TextBox19.Text, f.TextBox15.Text})
                        f.TextBox26.Text = "50"
                        ' Box 26 at 50 now exceeds box 6, so the max takes 50: 3300 - 800 - 50 =
                        ' 2450.
                        Assert.Equal("2450", f.TextBox15.Text)
                        ' a lower floor of 0 clears the storey height, so 15 measures down from box 16's FL
                        f.TextBox20.Text = "0"
                        Assert.Equal({"", "-1050"}, {f.TextBox14.Text, f.TextBox15.Text})
                        ' 23 splits the rest of 18 evenly between 21 and 25; 0 clears the four around it
                        f.TextBox23.Text = "200"
                        ' With 23 at 200: 440 - 200 - (22 + 24) = 230, halved to 115 each, so
                        ' boxes 22 and 24 together hold 10.
                        Assert.Equal({"115", "115"}, {f.TextBox21.Text, f.TextBox25.Text})
                        f.TextBox23.Text = "0"
                        Assert.Equal({"0", "0", "0", "0"}, {f.TextBox21.Text, f.TextBox22.Text, f.TextBox24.Text, f.TextBox25.Text})
                    End Sub)
    End Sub
End Class
