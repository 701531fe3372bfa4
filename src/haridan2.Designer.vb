<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class haridan2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Command1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Two columns of ten: each box with its label on the left, in the order of haridan2.dat.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TextBox0 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Call SetTextbox()
        Dim strCaption() As String = {"基準線 左の延長", "スラブ 基点から左", "左寸法線 間隔１", "左寸法線 間隔２", "左寸法線 間隔３", "上寸法線 基準線から", "スラブ 梁から右", "基準線 右の延長", "FLマーク 大きさ", "右寸法線 位置", "下寸法線１ 位置", "下寸法線２ 間隔", "梁符号 下がり", "梁符号 横位置", "文字行間１", "文字行間２", "壁寸法線 位置", "壁 梁下の深さ", "右下寸法線 位置"}
        Dim Label1 As System.Windows.Forms.Label
        For i As Integer = 0 To 18
            Label1 = New System.Windows.Forms.Label
            Label1.Location = New System.Drawing.Point(12 + (i \ 10) * 260, 15 + (i Mod 10) * 27)
            Label1.AutoSize = True
            Label1.Text = strCaption(i)
            Textbox(i).Location = New System.Drawing.Point(175 + (i \ 10) * 260, 12 + (i Mod 10) * 27)
            Textbox(i).Size = New System.Drawing.Size(65, 19)
            Textbox(i).Name = "TextBox" & i
            Textbox(i).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Textbox(i).ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.Controls.Add(Label1)
            Me.Controls.Add(Textbox(i))
        Next
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(435, 282)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(65, 22)
        Me.Command1.Text = "保　存"
        Me.Controls.Add(Me.Command1)
        '
        'haridan2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 316)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "haridan2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "梁断面作図 詳細設定"
        Me.ResumeLayout(False)
    End Sub
End Class
