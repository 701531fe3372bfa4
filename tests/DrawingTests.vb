Imports System.Drawing

''' <summary>
''' 作図 (Command1) with the shipped inputs, the slab 400 wide, on the stand-in's jwc_temp.txt: base
''' point (1000, 500), scale 50, text type 3 (3 wide, no gap), so a dimension text of n characters
''' is n * 3 / 2 * 50 wide. The expected figures are worked out from those inputs.
''' </summary>
Public Class DrawingTests

    <Fact>
    Public Sub Draw_WritesTheSectionAndSavesTheInputs()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.Command1.PerformClick()
                        Dim d = s.Drawing()
                        ' datum line: 300 + 1000 left of the base point, 300 + 20 + 1000 + 300 right; colour 1 + 1, type 4 + 1
                        Assert.Equal({"lg0", "ly0", "lt5", "lc2", "-300 500 2620 500"}, d.Take(5))
                        ' slab top 150 below the datum up to the step at 1000 + 200, then 70 below
                        Assert.Contains("0 350 1200 350", d)
                        Assert.Contains("1200 430 2320 430", d)
                        ' the beam, 300 wide and 1000 deep, 200 below the datum, with its diagonals
                        Assert.Contains("1000 300 1300 -700", d)
                        ' the upper dimension points, 500 above the datum, in Jw_cad's point colour
                        Assert.Contains("pn2", d)
                        Assert.Contains("pt 1000 1000", d)
                        ' the depth 1,000 (375 wide) centred beside its dimension from 300 down to -700
                        Session.Near({630, -387.5, 0, 100}, s.Label("1,000"))
                        ' the beam label 200 right of the beam's finish and 300 below the right slab underside
                        Session.Near({1520, -50, 100, 0}, s.Label("G14"))
                        Assert.DoesNotContain(d, Function(l) l.StartsWith("sl "))
                        Assert.True(f.IsDisposed)
                        Assert.Equal("400", File.ReadAllLines("haridan.dat")(2))
                        Assert.Equal("400", s.Open(False).TextBox1.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Draw_MirroredAboutTheBasePoint()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.Combo2.SelectedIndex = 2
                        f.Command1.PerformClick()
                        Assert.Equal("2300 500 -620 500", s.Drawing()(4))
                        Assert.Contains("pt 1000 0", s.Drawing())
                        ' the text turned upside down with it, the last label (box 26) too
                        Session.Near({1370, 1387.5, 0, -100}, s.Label("1,000"))
                        Dim d = s.Drawing()
                        Assert.Equal("cs 430 1860 0 -100 ""10", d(Array.IndexOf(d, "380 1710 380 1700") + 1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Draw_RotatedMinus90TurnsAQuarterClockwise()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.Combo3.SelectedIndex = 1
                        f.Command1.PerformClick()
                        Session.Near({1000, 1800, 1000, -1120}, Session.Numbers(s.Drawing()(4)))
                        ' the depth's text, upright before, now runs along X
                        Session.Near({112.5, 870, 100, 0}, s.Label("1,000"))
                        ' mirrored through the base point as well: the text, pointing down then, turns to -X
                        s.Open().Combo2.SelectedIndex = 2
                        s.Form.Command1.PerformClick()
                        Session.Near({1887.5, 130, -100, 0}, s.Label("1,000"))
                    End Sub)
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(6)>
    <InlineData(10)>
    Public Sub Draw_TakesABlankSizeAsZero(ByVal Box As Integer)
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.Controls.Find("TextBox" & Box, True)(0).Text = ""
                        s.Answer(DialogResult.Yes)
                        f.Command1.PerformClick()
                        Assert.NotNull(s.Drawing())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Draw_WritesTheChosenColoursTypesAndTextType()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.ComboBox41.SelectedIndex = 5
                        f.ComboBox51.SelectedIndex = 2
                        f.Combo1.SelectedIndex = 4
                        f.Command1.PerformClick()
                        Dim d = s.Drawing()
                        Dim Slab = Array.IndexOf(d, "0 350 1200 350")
                        Assert.Equal({"lt3", "lc6"}, d.Skip(Slab - 2).Take(2))
                        Assert.Equal("cn5", d(Array.FindIndex(d, Function(l) l.EndsWith("""G14")) - 1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Fill_WritesTheSwatchColourAndRegions()
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.Check2.CheckState = CheckState.Checked
                        Assert.True(f.Button4.Enabled)
                        f.Check2.CheckState = CheckState.Unchecked
                        Assert.False(f.Button4.Enabled)
                        f.Check2.CheckState = CheckState.Checked
                        f.CommonDialog1Color.Color = Color.Red
                        s.Answer(DialogResult.OK)
                        f.Button4.PerformClick()
                        Assert.Equal(Color.Red.ToArgb(), f.PictureBox1.BackColor.ToArgb())
                        Assert.Equal(Color.Red.ToArgb(), My.MySettings.Default.BK.ToArgb())
                        f.Command1.PerformClick()
                        Dim d = s.Drawing()
                        Assert.Contains("lc10 255", d)
                        ' a stepped slab wider than the beam, and a wall: 2 + 2 + 4 regions
                        Assert.Equal(8, d.Count(Function(l) l.StartsWith("sl ")))
                        Assert.Contains("sl 0 350 1200 350 1600 170 0 170", d)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Draw_WithoutCommasWritesThePlainText()
        Session.Run(Sub(s)
                        s.Open().Command1.PerformClick()
                        Session.Near({630, -350, 0, 100}, s.Label("1000"))
                    End Sub, ShowComma:=0)
    End Sub
End Class
