''' <summary>
''' 設定: the 19 layout values of the drawing, kept in haridan2.dat (first line this form's title,
''' then values 0 to 18), which 作図 reads through haridan1.Haridan2_data_set.
''' </summary>
Partial Friend Class haridan2

    '詳細設定の入力欄 0～18
    Public Textbox(18) As TextBox

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load and Command1_Click reach the boxes only through Textbox(i), so those loops need this to
    ''' have filled indexes 0 to 18 first.
    ''' </summary>
    Private Sub SetTextbox()
        Textbox(0) = TextBox0
        Textbox(1) = TextBox1
        Textbox(2) = TextBox2
        Textbox(3) = TextBox3
        Textbox(4) = TextBox4
        Textbox(5) = TextBox5
        Textbox(6) = TextBox6
        Textbox(7) = TextBox7
        Textbox(8) = TextBox8
        Textbox(9) = TextBox9
        Textbox(10) = TextBox10
        Textbox(11) = TextBox11
        Textbox(12) = TextBox12
        Textbox(13) = TextBox13
        Textbox(14) = TextBox14
        Textbox(15) = TextBox15
        Textbox(16) = TextBox16
        Textbox(17) = TextBox17
        Textbox(18) = TextBox18
    End Sub

    ''' <summary>
    ''' 初期設定: the values used until haridan2.dat is saved; 0 to 15 must be above 0 for 作図.
    ''' </summary>
    Public Sub Syoki_Settei()
        TextBox0.Text = "300"
        TextBox1.Text = "1000"
        TextBox2.Text = "300"
        TextBox3.Text = "300"
        TextBox4.Text = "300"
        TextBox5.Text = "500"
        TextBox6.Text = "1000"
        TextBox7.Text = "300"
        TextBox8.Text = "150"
        TextBox9.Text = "500"
        TextBox10.Text = "300"
        TextBox11.Text = "300"
        TextBox12.Text = "300"
        TextBox13.Text = "200"
        TextBox14.Text = "250"
        TextBox15.Text = "250"
        TextBox16.Text = "300"
        TextBox17.Text = "500"
        TextBox18.Text = "300"
    End Sub

    ''' <summary>
    ''' Shows the saved values, or the defaults where there is no haridan2.dat.
    ''' </summary>
    Private Sub haridan2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim ff As Integer
        ' A missing file falls back to the defaults without opening anything.
        If Not System.IO.File.Exists(Working_Array.strOutPutFoldName & "haridan2.dat") Then
            Call Syoki_Settei()
            Exit Sub
        End If
        Try
            ff = FreeFile()
            FileOpen(ff, Working_Array.strOutPutFoldName & "haridan2.dat", OpenMode.Input)
            ' The first line must contain the title text, which Command1_Click writes from
            ' Me.Text. Otherwise the defaults are shown. Exit Sub inside Try still runs Finally,
            ' so ff is closed.
            If InStr(LineInput(ff), "梁断面作図") = 0 Then
                Call Syoki_Settei()
                Exit Sub
            End If
            ' Reads exactly 19 lines in index order. If the file is shorter, LineInput raises an
            ' error that is shown in the message box, and the boxes already read keep their new
            ' text.
            For i As Integer = 0 To 18
                Textbox(i).Text = LineInput(ff)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            FileClose(ff)
        End Try
    End Sub

    '保存
    Private Sub Command1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Command1.Click
        Dim fnum As Integer
        Try
            fnum = FreeFile()
            ' Output mode replaces the whole file. The line order (title, then 0 to 18) is the
            ' order the Load handler reads back.
            FileOpen(fnum, Working_Array.strOutPutFoldName & "haridan2.dat", OpenMode.Output)
            PrintLine(fnum, Me.Text)
            For i As Integer = 0 To 18
                PrintLine(fnum, Textbox(i).Text)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' On a failed write, Finally still closes the file, but the form stays open. Only a
            ' successful save reaches Me.Close.
            Exit Sub
        Finally
            FileClose(fnum)
        End Try
        Me.Close()
    End Sub
End Class
