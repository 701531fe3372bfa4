''' <summary>作図's input checks: each refusal says why and writes nothing.</summary>
Public Class InputCheckTests

    ''' <summary>
    ''' Each case sets one box, found by the name "TextBox" &amp; Box through nested containers, and
    ''' expects exactly one message, no temp.txt and the form still open.
    ''' </summary>
    <Theory>
    <InlineData(12, "", "省略できません。")>
    <InlineData(0, "-1", "不正な値です。")>
    <InlineData(5, "0", "不正な値です。")>
    <InlineData(8, "50", "【左側床レベル≦右側床レベル】が作成条件です。反転で処理してください。")>
    Public Sub Draw_RefusesBadInput(ByVal Box As Integer, ByVal Text As String, ByVal Message As String)
        Session.Run(Sub(s)
                        Dim f = s.Open()
                        f.Controls.Find("TextBox" & Box, True)(0).Text = Text
                        ' The OK dismisses the refusal's message box; without it the timer would
                        ' answer Cancel.
                        s.Answer(DialogResult.OK)
                        f.Command1.PerformClick()
                        Assert.Equal({Message}, s.Messages)
                        Assert.Null(s.Drawing())
                        Assert.False(f.IsDisposed)
                    End Sub)
    End Sub

    <Theory>
    <InlineData(15, "0")>
    <InlineData(16, "0")>
    <InlineData(1, "")>
    Public Sub Draw_RefusesADetailedValueNotAboveZeroAndShowsTheSettings(ByVal Line As Integer, ByVal Value As String)
        Session.Run(Sub(s)
                        Dim Values = File.ReadAllLines("haridan2.dat")
                        Values(Line) = Value
                        File.WriteAllLines("haridan2.dat", Values)
                        Dim f = s.Open()
                        s.Answer(DialogResult.OK)
                        f.Command1.PerformClick()
                        Assert.Equal({"不正な値です。"}, s.Messages)
                        Dim Settings = Application.OpenForms.OfType(Of haridan2)().Single()
                        Assert.Equal(Value, Settings.Textbox(Line - 1).Text)
                        Assert.Null(s.Drawing())
                    End Sub)
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, True)>
    <InlineData(DialogResult.No, False)>
    Public Sub Draw_AsksAboutANarrowStepSlab(ByVal Reply As DialogResult, ByVal Drawn As Boolean)
        Session.Run(Sub(s)
                        ' Open(False) keeps the starting slab width, narrow enough that 作図 asks;
                        ' Yes writes temp.txt and No writes nothing.
                        Dim f = s.Open(False)
                        s.Answer(Reply)
                        f.Command1.PerformClick()
                        Assert.Equal({"段差スラブ巾が不足しています。続けますか？。"}, s.Messages)
                        Assert.Equal(Drawn, s.Drawing() IsNot Nothing)
                    End Sub)
    End Sub
End Class
