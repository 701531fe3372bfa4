Imports Microsoft.Win32

''' <summary>What the program takes from Jw_cad: jwc_temp.txt and the settings in the registry.</summary>
Public Class JwCadTests

    <Fact>
    Public Sub Read_TakesTheHeaderAndCountsTheLines()
        Session.Run(Sub(s)
                        File.WriteAllLines("jw.txt", {"file=C:\jww\a.jww", "hs 1 50 100", "hcw 2 2.5 3", "hch 2 2.5 3.5", "hcd 0 0.5 1",
                                                      "hp1 9 9 120 -40", "lg1", "cn0 4 5 0.25 2", "#", " 0 0 10 5", "ci 0 0 5", " 1 1 2 2", "pt 3 4"})
                        Dim CL As New Jww_Gaihen
                        Assert.True(CL.Read("jw.txt"))
                        ' group 1's scale is field 2 of hs; text type 2 is field 2 of hcw, hch and hcd
                        Assert.Equal("50", CL.hs(CL.glg + 1))
                        Assert.Equal({"2.5", "2.5", "0.5"}, {CL.hcw(2), CL.hch(2), CL.hcd(2)})
                        ' Kiten_X and Kiten_Y are the fourth and fifth fields of hp1, 120 and -40,
                        ' as Doubles.
                        Assert.Equal({120.0, -40.0}, {CL.Kiten_X, CL.Kiten_Y})
                        ' cn0: text of any size, its width, height and gap in slot 0
                        Assert.Equal(0, Val(CL.gcn))
                        Assert.Equal({"4", "5", "0.25"}, {CL.hcw(0), CL.hch(0), CL.hcd(0)})
                        ' Of the four lines after "#", the two plain coordinate lines are counted
                        ' and the ci and pt lines are not, giving 2.
                        Assert.Equal(2, CL.line_count)
                        ' a second file read by the same instance takes its own header
                        File.WriteAllLines("jw2.txt", {"hp1 9 9 300 70", "#", " 0 0 10 5"})
                        Assert.True(CL.Read("jw2.txt"))
                        ' line_count is 1, not 3, so the count restarts with each Read, and the
                        ' new hp1 fields replace the old base point.
                        Assert.Equal({300.0, 70.0, 1}, {CL.Kiten_X, CL.Kiten_Y, CL.line_count})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Read_MissingFileIsFalse()
        Session.Run(Sub(s)
                        ' Read shows one message box for the missing file; the OK queued here
                        ' closes it.
                        s.Answer(DialogResult.OK)
                        Assert.False(New Jww_Gaihen().Read("none.txt"))
                        Assert.Single(s.Messages)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Regist_ReadsJwCadSettings()
        ' Called outside Session.Run, so only the registry is set up; ShowComma 0 is what
        ' intShowComma reads back.
        Session.SetJwCadSettings(0)
        Dim Sunpo As New GetJwwRegistSunpo
        Assert.True(Sunpo.GetSunpo())
        Assert.Equal({3, 0, 1, 2}, {Sunpo.JwwSunpoState.intMOJINO, Sunpo.JwwSunpoState.intShowComma, Sunpo.JwwSunpoState.intSENColor, Sunpo.JwwSunpoState.intTENColor})
        ' TSUKIDASHI and HANARE are stored as the text "2" and "1" and come back as Doubles.
        Assert.Equal({2.0, 1.0}, {Sunpo.JwwSunpoState.dblTSUKIDASHI, Sunpo.JwwSunpoState.dblHANARE})
        Assert.Equal("ＭＳ ゴシック", Sunpo.JwwSunpoState.Font)
        Dim Colour As New GetJwwRegistColor
        Assert.True(Colour.GetColor())
        ' The colours are written as integers and read back as hex text, &HFF8000 as "FF8000";
        ' Color02 is not written by SetJwCadSettings and is expected as "0".
        Assert.Equal({"FFFFFF", "FF8000", "0"}, {Colour.JwwColorType.strColor00, Colour.JwwColorType.strColor01, Colour.JwwColorType.strColor02})
    End Sub

    <Fact>
    Public Sub Regist_WithoutTheKeyIsFalse()
        ' False lets the delete pass when the key is already gone; tests run one at a time, so no
        ' other test rewrites the key meanwhile.
        Registry.CurrentUser.DeleteSubKeyTree(GetJwwRegistSunpo.strJwwKey, False)
        Dim Sunpo As New GetJwwRegistSunpo
        Assert.False(Sunpo.GetSunpo())
        ' A failed read leaves intMOJINO at its default 0.
        Assert.Equal(0, Sunpo.JwwSunpoState.intMOJINO)
        Assert.False(New GetJwwRegistColor().GetColor())
    End Sub
End Class
