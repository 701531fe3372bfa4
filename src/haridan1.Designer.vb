Friend Partial Class haridan1
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(haridan1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Command6 = New System.Windows.Forms.Button
        Me.Command5 = New System.Windows.Forms.Button
        Me._Check1_23 = New System.Windows.Forms.CheckBox
        Me._Check1_22 = New System.Windows.Forms.CheckBox
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me._Check1_18 = New System.Windows.Forms.CheckBox
        Me._Check1_17 = New System.Windows.Forms.CheckBox
        Me._Check1_16 = New System.Windows.Forms.CheckBox
        Me._Check1_11 = New System.Windows.Forms.CheckBox
        Me._Check1_10 = New System.Windows.Forms.CheckBox
        Me._Check1_9 = New System.Windows.Forms.CheckBox
        Me._Check1_8 = New System.Windows.Forms.CheckBox
        Me._Check1_1 = New System.Windows.Forms.CheckBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me._Check1_13 = New System.Windows.Forms.CheckBox
        Me._Check1_19 = New System.Windows.Forms.CheckBox
        Me._Check1_12 = New System.Windows.Forms.CheckBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me._Check1_14 = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me._Check1_15 = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Combo6 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox0 = New System.Windows.Forms.TextBox
        Me._Check1_26 = New System.Windows.Forms.CheckBox
        Me._Check1_25 = New System.Windows.Forms.CheckBox
        Me._Check1_24 = New System.Windows.Forms.CheckBox
        Me._Check1_20 = New System.Windows.Forms.CheckBox
        Me._Check1_21 = New System.Windows.Forms.CheckBox
        Me.Check2 = New System.Windows.Forms.CheckBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.ComboBox53 = New System.Windows.Forms.ComboBox
        Me.ComboBox52 = New System.Windows.Forms.ComboBox
        Me.ComboBox51 = New System.Windows.Forms.ComboBox
        Me.ComboBox50 = New System.Windows.Forms.ComboBox
        Me.ComboBox43 = New System.Windows.Forms.ComboBox
        Me.ComboBox42 = New System.Windows.Forms.ComboBox
        Me.ComboBox41 = New System.Windows.Forms.ComboBox
        Me.ComboBox40 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me._Check1_7 = New System.Windows.Forms.CheckBox
        Me._Check1_6 = New System.Windows.Forms.CheckBox
        Me._Check1_5 = New System.Windows.Forms.CheckBox
        Me._Check1_4 = New System.Windows.Forms.CheckBox
        Me._Check1_3 = New System.Windows.Forms.CheckBox
        Me._Check1_2 = New System.Windows.Forms.CheckBox
        Me._Check1_0 = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
        Me.Label7 = New System.Windows.Forms.Label
        Me.Check1 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label12 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Picture1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Check1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(240, 498)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(89, 22)
        Me.Command6.TabIndex = 116
        Me.Command6.Text = "梁データクリア"
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(143, 498)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(89, 22)
        Me.Command5.TabIndex = 115
        Me.Command5.Text = "梁データ読込"
        Me.Command5.UseVisualStyleBackColor = False
        '
        '_Check1_23
        '
        Me._Check1_23.BackColor = System.Drawing.Color.White
        Me._Check1_23.Checked = True
        Me._Check1_23.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_23, CType(23, Short))
        Me._Check1_23.Location = New System.Drawing.Point(288, 338)
        Me._Check1_23.Name = "_Check1_23"
        Me._Check1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_23.Size = New System.Drawing.Size(16, 16)
        Me._Check1_23.TabIndex = 105
        Me._Check1_23.UseVisualStyleBackColor = False
        '
        '_Check1_22
        '
        Me._Check1_22.BackColor = System.Drawing.Color.White
        Me._Check1_22.Checked = True
        Me._Check1_22.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_22, CType(22, Short))
        Me._Check1_22.Location = New System.Drawing.Point(299, 315)
        Me._Check1_22.Name = "_Check1_22"
        Me._Check1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_22.Size = New System.Drawing.Size(16, 16)
        Me._Check1_22.TabIndex = 101
        Me._Check1_22.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(558, 498)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(57, 22)
        Me.Command3.TabIndex = 62
        Me.Command3.Text = "設定"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(393, 498)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(57, 22)
        Me.Command1.TabIndex = 55
        Me.Command1.Text = "作　図"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(475, 498)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(57, 22)
        Me.Command2.TabIndex = 54
        Me.Command2.Text = "中　止"
        Me.Command2.UseVisualStyleBackColor = False
        '
        '_Check1_18
        '
        Me._Check1_18.BackColor = System.Drawing.Color.White
        Me._Check1_18.Checked = True
        Me._Check1_18.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_18, CType(18, Short))
        Me._Check1_18.Location = New System.Drawing.Point(298, 443)
        Me._Check1_18.Name = "_Check1_18"
        Me._Check1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_18.Size = New System.Drawing.Size(13, 16)
        Me._Check1_18.TabIndex = 33
        Me._Check1_18.UseVisualStyleBackColor = False
        '
        '_Check1_17
        '
        Me._Check1_17.BackColor = System.Drawing.Color.White
        Me._Check1_17.Checked = True
        Me._Check1_17.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_17, CType(17, Short))
        Me._Check1_17.Location = New System.Drawing.Point(117, 213)
        Me._Check1_17.Name = "_Check1_17"
        Me._Check1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_17.Size = New System.Drawing.Size(13, 16)
        Me._Check1_17.TabIndex = 32
        Me._Check1_17.UseVisualStyleBackColor = False
        '
        '_Check1_16
        '
        Me._Check1_16.BackColor = System.Drawing.Color.White
        Me._Check1_16.Checked = True
        Me._Check1_16.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_16, CType(16, Short))
        Me._Check1_16.Location = New System.Drawing.Point(603, 46)
        Me._Check1_16.Name = "_Check1_16"
        Me._Check1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_16.Size = New System.Drawing.Size(10, 16)
        Me._Check1_16.TabIndex = 29
        Me._Check1_16.UseVisualStyleBackColor = False
        '
        '_Check1_11
        '
        Me._Check1_11.BackColor = System.Drawing.Color.White
        Me._Check1_11.Checked = True
        Me._Check1_11.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_11, CType(11, Short))
        Me._Check1_11.Location = New System.Drawing.Point(564, 141)
        Me._Check1_11.Name = "_Check1_11"
        Me._Check1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_11.Size = New System.Drawing.Size(13, 16)
        Me._Check1_11.TabIndex = 27
        Me._Check1_11.UseVisualStyleBackColor = False
        '
        '_Check1_10
        '
        Me._Check1_10.BackColor = System.Drawing.Color.White
        Me._Check1_10.Checked = True
        Me._Check1_10.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_10, CType(10, Short))
        Me._Check1_10.Location = New System.Drawing.Point(565, 104)
        Me._Check1_10.Name = "_Check1_10"
        Me._Check1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_10.Size = New System.Drawing.Size(13, 16)
        Me._Check1_10.TabIndex = 26
        Me._Check1_10.UseVisualStyleBackColor = False
        '
        '_Check1_9
        '
        Me._Check1_9.BackColor = System.Drawing.Color.White
        Me._Check1_9.Checked = True
        Me._Check1_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_9, CType(9, Short))
        Me._Check1_9.Location = New System.Drawing.Point(18, 153)
        Me._Check1_9.Name = "_Check1_9"
        Me._Check1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_9.Size = New System.Drawing.Size(13, 16)
        Me._Check1_9.TabIndex = 25
        Me._Check1_9.UseVisualStyleBackColor = False
        '
        '_Check1_8
        '
        Me._Check1_8.BackColor = System.Drawing.Color.White
        Me._Check1_8.Checked = True
        Me._Check1_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_8, CType(8, Short))
        Me._Check1_8.Location = New System.Drawing.Point(18, 126)
        Me._Check1_8.Name = "_Check1_8"
        Me._Check1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_8.Size = New System.Drawing.Size(13, 16)
        Me._Check1_8.TabIndex = 24
        Me._Check1_8.UseVisualStyleBackColor = False
        '
        '_Check1_1
        '
        Me._Check1_1.BackColor = System.Drawing.Color.White
        Me._Check1_1.Checked = True
        Me._Check1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_1, CType(1, Short))
        Me._Check1_1.Location = New System.Drawing.Point(361, 39)
        Me._Check1_1.Name = "_Check1_1"
        Me._Check1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_1.Size = New System.Drawing.Size(13, 16)
        Me._Check1_1.TabIndex = 17
        Me._Check1_1.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BackgroundImage = CType(resources.GetObject("Picture1.BackgroundImage"), System.Drawing.Image)
        Me.Picture1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.PictureBox1)
        Me.Picture1.Controls.Add(Me.GroupBox1)
        Me.Picture1.Controls.Add(Me.Button4)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Controls.Add(Me.TextBox17)
        Me.Picture1.Controls.Add(Me.TextBox20)
        Me.Picture1.Controls.Add(Me.TextBox16)
        Me.Picture1.Controls.Add(Me.TextBox11)
        Me.Picture1.Controls.Add(Me.TextBox10)
        Me.Picture1.Controls.Add(Me.TextBox9)
        Me.Picture1.Controls.Add(Me.TextBox8)
        Me.Picture1.Controls.Add(Me.TextBox7)
        Me.Picture1.Controls.Add(Me.TextBox6)
        Me.Picture1.Controls.Add(Me.TextBox5)
        Me.Picture1.Controls.Add(Me.TextBox4)
        Me.Picture1.Controls.Add(Me.TextBox23)
        Me.Picture1.Controls.Add(Me.TextBox26)
        Me.Picture1.Controls.Add(Me.TextBox25)
        Me.Picture1.Controls.Add(Me.TextBox24)
        Me.Picture1.Controls.Add(Me.TextBox22)
        Me.Picture1.Controls.Add(Me.TextBox21)
        Me.Picture1.Controls.Add(Me.TextBox3)
        Me.Picture1.Controls.Add(Me.TextBox18)
        Me.Picture1.Controls.Add(Me.TextBox2)
        Me.Picture1.Controls.Add(Me.TextBox1)
        Me.Picture1.Controls.Add(Me.TextBox0)
        Me.Picture1.Controls.Add(Me._Check1_23)
        Me.Picture1.Controls.Add(Me._Check1_16)
        Me.Picture1.Controls.Add(Me._Check1_26)
        Me.Picture1.Controls.Add(Me._Check1_25)
        Me.Picture1.Controls.Add(Me._Check1_24)
        Me.Picture1.Controls.Add(Me._Check1_20)
        Me.Picture1.Controls.Add(Me._Check1_21)
        Me.Picture1.Controls.Add(Me.Check2)
        Me.Picture1.Controls.Add(Me.Frame3)
        Me.Picture1.Controls.Add(Me.Frame2)
        Me.Picture1.Controls.Add(Me._Check1_7)
        Me.Picture1.Controls.Add(Me._Check1_6)
        Me.Picture1.Controls.Add(Me._Check1_5)
        Me.Picture1.Controls.Add(Me._Check1_4)
        Me.Picture1.Controls.Add(Me._Check1_3)
        Me.Picture1.Controls.Add(Me._Check1_2)
        Me.Picture1.Controls.Add(Me._Check1_0)
        Me.Picture1.Controls.Add(Me.Label39)
        Me.Picture1.Controls.Add(Me.Label38)
        Me.Picture1.Controls.Add(Me.Label36)
        Me.Picture1.Controls.Add(Me.Label35)
        Me.Picture1.Controls.Add(Me.Label34)
        Me.Picture1.Controls.Add(Me.Label33)
        Me.Picture1.Controls.Add(Me.Label32)
        Me.Picture1.Controls.Add(Me.Label31)
        Me.Picture1.Controls.Add(Me.Label30)
        Me.Picture1.Controls.Add(Me.Label29)
        Me.Picture1.Controls.Add(Me.Label28)
        Me.Picture1.Controls.Add(Me.Label27)
        Me.Picture1.Controls.Add(Me.Label26)
        Me.Picture1.Controls.Add(Me.Label25)
        Me.Picture1.Controls.Add(Me.Label24)
        Me.Picture1.Controls.Add(Me.Label23)
        Me.Picture1.Controls.Add(Me.Label22)
        Me.Picture1.Controls.Add(Me.Label21)
        Me.Picture1.Controls.Add(Me.Label20)
        Me.Picture1.Controls.Add(Me.Label19)
        Me.Picture1.Controls.Add(Me.Label17)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(15, 21)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(724, 466)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = My.MySettings.Default.BK
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BK", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PictureBox1.Location = New System.Drawing.Point(103, 291)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 21)
        Me.PictureBox1.TabIndex = 118
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox15)
        Me.GroupBox1.Controls.Add(Me._Check1_13)
        Me.GroupBox1.Controls.Add(Me._Check1_19)
        Me.GroupBox1.Controls.Add(Me._Check1_12)
        Me.GroupBox1.Controls.Add(Me.TextBox14)
        Me.GroupBox1.Controls.Add(Me._Check1_14)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me._Check1_15)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.TextBox19)
        Me.GroupBox1.Controls.Add(Me.Combo1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Combo6)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextBox13)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(444, 148)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 173)
        Me.GroupBox1.TabIndex = 117
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "梁　 符　 号"
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox15.Location = New System.Drawing.Point(96, 116)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(55, 19)
        Me.TextBox15.TabIndex = 114
        Me.TextBox15.Text = "T15"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Check1_13
        '
        Me._Check1_13.BackColor = System.Drawing.Color.White
        Me._Check1_13.Checked = True
        Me._Check1_13.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_13, CType(13, Short))
        Me._Check1_13.Location = New System.Drawing.Point(83, 58)
        Me._Check1_13.Name = "_Check1_13"
        Me._Check1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_13.Size = New System.Drawing.Size(13, 16)
        Me._Check1_13.TabIndex = 40
        Me._Check1_13.UseVisualStyleBackColor = False
        '
        '_Check1_19
        '
        Me._Check1_19.BackColor = System.Drawing.Color.White
        Me._Check1_19.Checked = True
        Me._Check1_19.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_19, CType(19, Short))
        Me._Check1_19.Location = New System.Drawing.Point(197, 90)
        Me._Check1_19.Name = "_Check1_19"
        Me._Check1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_19.Size = New System.Drawing.Size(16, 16)
        Me._Check1_19.TabIndex = 102
        Me._Check1_19.UseVisualStyleBackColor = False
        Me._Check1_19.Visible = False
        '
        '_Check1_12
        '
        Me._Check1_12.BackColor = System.Drawing.Color.White
        Me._Check1_12.Checked = True
        Me._Check1_12.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_12, CType(12, Short))
        Me._Check1_12.Location = New System.Drawing.Point(83, 31)
        Me._Check1_12.Name = "_Check1_12"
        Me._Check1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_12.Size = New System.Drawing.Size(13, 16)
        Me._Check1_12.TabIndex = 39
        Me._Check1_12.UseVisualStyleBackColor = False
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox14.Location = New System.Drawing.Point(96, 86)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(55, 19)
        Me.TextBox14.TabIndex = 114
        Me.TextBox14.Text = "T14"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Check1_14
        '
        Me._Check1_14.BackColor = System.Drawing.Color.White
        Me._Check1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_14, CType(14, Short))
        Me._Check1_14.Location = New System.Drawing.Point(83, 88)
        Me._Check1_14.Name = "_Check1_14"
        Me._Check1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_14.Size = New System.Drawing.Size(13, 16)
        Me._Check1_14.TabIndex = 41
        Me._Check1_14.UseVisualStyleBackColor = False
        Me._Check1_14.Visible = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(154, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(69, 11)
        Me.Label40.TabIndex = 117
        Me.Label40.Text = "梁リスト"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "梁構造寸法"
        '
        '_Check1_15
        '
        Me._Check1_15.BackColor = System.Drawing.Color.White
        Me._Check1_15.Checked = True
        Me._Check1_15.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_15, CType(15, Short))
        Me._Check1_15.Location = New System.Drawing.Point(83, 118)
        Me._Check1_15.Name = "_Check1_15"
        Me._Check1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_15.Size = New System.Drawing.Size(13, 16)
        Me._Check1_15.TabIndex = 42
        Me._Check1_15.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(157, 145)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(73, 17)
        Me.Label37.TabIndex = 95
        Me.Label37.Text = "任意サイズ"
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox19.Location = New System.Drawing.Point(172, 56)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(55, 19)
        Me.TextBox19.TabIndex = 114
        Me.TextBox19.Text = "T19"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Combo1.Location = New System.Drawing.Point(97, 142)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(56, 20)
        Me.Combo1.TabIndex = 53
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(151, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(19, 13)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "ｘ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "梁底レベル"
        '
        'Combo6
        '
        Me.Combo6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Combo6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo6.Enabled = False
        Me.Combo6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo6.Location = New System.Drawing.Point(155, 29)
        Me.Combo6.Name = "Combo6"
        Me.Combo6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo6.Size = New System.Drawing.Size(72, 20)
        Me.Combo6.TabIndex = 114
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(46, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "文字種"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox13.Location = New System.Drawing.Point(95, 56)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(55, 19)
        Me.TextBox13.TabIndex = 114
        Me.TextBox13.Text = "T13"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox12.Location = New System.Drawing.Point(95, 28)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(55, 19)
        Me.TextBox12.TabIndex = 114
        Me.TextBox12.Text = "T12"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "階　 　高"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Location = New System.Drawing.Point(49, 291)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(47, 22)
        Me.Button4.TabIndex = 116
        Me.Button4.Text = "Color"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(88, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "基準線"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox17.Location = New System.Drawing.Point(114, 188)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(55, 19)
        Me.TextBox17.TabIndex = 114
        Me.TextBox17.Text = "T17"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox20.Location = New System.Drawing.Point(655, 98)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(55, 19)
        Me.TextBox20.TabIndex = 114
        Me.TextBox20.Text = "T20"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox16.Location = New System.Drawing.Point(619, 44)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(55, 19)
        Me.TextBox16.TabIndex = 114
        Me.TextBox16.Text = "T16"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox11.Location = New System.Drawing.Point(559, 116)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(55, 19)
        Me.TextBox11.TabIndex = 114
        Me.TextBox11.Text = "T11"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox10.Location = New System.Drawing.Point(559, 79)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(55, 19)
        Me.TextBox10.TabIndex = 114
        Me.TextBox10.Text = "T10"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox9.Location = New System.Drawing.Point(13, 128)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(55, 19)
        Me.TextBox9.TabIndex = 114
        Me.TextBox9.Text = "T9"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox8.Location = New System.Drawing.Point(13, 102)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(55, 19)
        Me.TextBox8.TabIndex = 114
        Me.TextBox8.Text = "T8"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox7.Location = New System.Drawing.Point(126, 103)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(55, 19)
        Me.TextBox7.TabIndex = 114
        Me.TextBox7.Text = "T7"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox6.Location = New System.Drawing.Point(184, 277)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(55, 19)
        Me.TextBox6.TabIndex = 114
        Me.TextBox6.Text = "T6"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox5.Location = New System.Drawing.Point(191, 186)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(55, 19)
        Me.TextBox5.TabIndex = 114
        Me.TextBox5.Text = "T5"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox4.Location = New System.Drawing.Point(381, 378)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(55, 19)
        Me.TextBox4.TabIndex = 114
        Me.TextBox4.Text = "T4"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox23.Location = New System.Drawing.Point(302, 338)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(41, 19)
        Me.TextBox23.TabIndex = 114
        Me.TextBox23.Text = "T23"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox26.Location = New System.Drawing.Point(392, 283)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(41, 19)
        Me.TextBox26.TabIndex = 114
        Me.TextBox26.Text = "T26"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox25.Location = New System.Drawing.Point(381, 340)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(41, 19)
        Me.TextBox25.TabIndex = 114
        Me.TextBox25.Text = "T25"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox24.Location = New System.Drawing.Point(316, 308)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(41, 19)
        Me.TextBox24.TabIndex = 114
        Me.TextBox24.Text = "T24"
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox22.Location = New System.Drawing.Point(269, 308)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(41, 19)
        Me.TextBox22.TabIndex = 114
        Me.TextBox22.Text = "T22"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox21.Location = New System.Drawing.Point(223, 341)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(41, 19)
        Me.TextBox21.TabIndex = 114
        Me.TextBox21.Text = "T21"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox3.Location = New System.Drawing.Point(212, 374)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(55, 19)
        Me.TextBox3.TabIndex = 114
        Me.TextBox3.Text = "T3"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox18.Location = New System.Drawing.Point(295, 418)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(55, 19)
        Me.TextBox18.TabIndex = 114
        Me.TextBox18.Text = "T18"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox2.Location = New System.Drawing.Point(288, 374)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(55, 19)
        Me.TextBox2.TabIndex = 114
        Me.TextBox2.Text = "Tx2"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(359, 14)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(55, 19)
        Me.TextBox1.TabIndex = 114
        Me.TextBox1.Text = "Tx1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox0
        '
        Me.TextBox0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox0.Location = New System.Drawing.Point(283, 13)
        Me.TextBox0.Name = "TextBox0"
        Me.TextBox0.Size = New System.Drawing.Size(55, 19)
        Me.TextBox0.TabIndex = 114
        Me.TextBox0.Text = "Tx0"
        Me.TextBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Check1_26
        '
        Me._Check1_26.BackColor = System.Drawing.Color.White
        Me._Check1_26.Checked = True
        Me._Check1_26.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_26, CType(26, Short))
        Me._Check1_26.Location = New System.Drawing.Point(376, 285)
        Me._Check1_26.Name = "_Check1_26"
        Me._Check1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_26.Size = New System.Drawing.Size(16, 16)
        Me._Check1_26.TabIndex = 111
        Me._Check1_26.UseVisualStyleBackColor = False
        '
        '_Check1_25
        '
        Me._Check1_25.BackColor = System.Drawing.Color.White
        Me._Check1_25.Checked = True
        Me._Check1_25.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_25, CType(25, Short))
        Me._Check1_25.Location = New System.Drawing.Point(366, 342)
        Me._Check1_25.Name = "_Check1_25"
        Me._Check1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_25.Size = New System.Drawing.Size(16, 16)
        Me._Check1_25.TabIndex = 109
        Me._Check1_25.UseVisualStyleBackColor = False
        '
        '_Check1_24
        '
        Me._Check1_24.BackColor = System.Drawing.Color.White
        Me._Check1_24.Checked = True
        Me._Check1_24.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_24, CType(24, Short))
        Me._Check1_24.Location = New System.Drawing.Point(334, 292)
        Me._Check1_24.Name = "_Check1_24"
        Me._Check1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_24.Size = New System.Drawing.Size(16, 16)
        Me._Check1_24.TabIndex = 107
        Me._Check1_24.UseVisualStyleBackColor = False
        '
        '_Check1_20
        '
        Me._Check1_20.BackColor = System.Drawing.Color.White
        Me._Check1_20.Checked = True
        Me._Check1_20.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_20, CType(20, Short))
        Me._Check1_20.Location = New System.Drawing.Point(641, 100)
        Me._Check1_20.Name = "_Check1_20"
        Me._Check1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_20.Size = New System.Drawing.Size(13, 16)
        Me._Check1_20.TabIndex = 103
        Me._Check1_20.UseVisualStyleBackColor = False
        Me._Check1_20.Visible = False
        '
        '_Check1_21
        '
        Me._Check1_21.BackColor = System.Drawing.Color.White
        Me._Check1_21.Checked = True
        Me._Check1_21.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_21, CType(21, Short))
        Me._Check1_21.Location = New System.Drawing.Point(206, 343)
        Me._Check1_21.Name = "_Check1_21"
        Me._Check1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_21.Size = New System.Drawing.Size(16, 16)
        Me._Check1_21.TabIndex = 99
        Me._Check1_21.UseVisualStyleBackColor = False
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.Color.White
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(38, 268)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(99, 17)
        Me.Check2.TabIndex = 97
        Me.Check2.Text = "躯体塗りつぶし"
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.White
        Me.Frame3.Controls.Add(Me.ComboBox53)
        Me.Frame3.Controls.Add(Me.ComboBox52)
        Me.Frame3.Controls.Add(Me.ComboBox51)
        Me.Frame3.Controls.Add(Me.ComboBox50)
        Me.Frame3.Controls.Add(Me.ComboBox43)
        Me.Frame3.Controls.Add(Me.ComboBox42)
        Me.Frame3.Controls.Add(Me.ComboBox41)
        Me.Frame3.Controls.Add(Me.ComboBox40)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Controls.Add(Me.Label41)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(444, 327)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(232, 127)
        Me.Frame3.TabIndex = 56
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Option_2"
        '
        'ComboBox53
        '
        Me.ComboBox53.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox53.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox53.FormattingEnabled = True
        Me.ComboBox53.Items.AddRange(New Object() {"実　　　線", "点　　線１", "点　　線２", "点　　線３", "一点鎖１", "一点鎖２", "二点鎖１", "二点鎖２", "補助線種"})
        Me.ComboBox53.Location = New System.Drawing.Point(151, 100)
        Me.ComboBox53.Name = "ComboBox53"
        Me.ComboBox53.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox53.TabIndex = 117
        '
        'ComboBox52
        '
        Me.ComboBox52.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox52.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox52.FormattingEnabled = True
        Me.ComboBox52.Items.AddRange(New Object() {"実　　　線", "点　　線１", "点　　線２", "点　　線３", "一点鎖１", "一点鎖２", "二点鎖１", "二点鎖２", "補助線種"})
        Me.ComboBox52.Location = New System.Drawing.Point(151, 77)
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox52.TabIndex = 117
        '
        'ComboBox51
        '
        Me.ComboBox51.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox51.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox51.FormattingEnabled = True
        Me.ComboBox51.Items.AddRange(New Object() {"実　　　線", "点　　線１", "点　　線２", "点　　線３", "一点鎖１", "一点鎖２", "二点鎖１", "二点鎖２", "補助線種"})
        Me.ComboBox51.Location = New System.Drawing.Point(151, 54)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox51.TabIndex = 117
        '
        'ComboBox50
        '
        Me.ComboBox50.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox50.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox50.FormattingEnabled = True
        Me.ComboBox50.Items.AddRange(New Object() {"実　　　線", "点　　線１", "点　　線２", "点　　線３", "一点鎖１", "一点鎖２", "二点鎖１", "二点鎖２", "補助線種"})
        Me.ComboBox50.Location = New System.Drawing.Point(151, 31)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox50.TabIndex = 117
        '
        'ComboBox43
        '
        Me.ComboBox43.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox43.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Items.AddRange(New Object() {"１", "２", "３", "４", "５", "６", "７", "８", "補助色"})
        Me.ComboBox43.Location = New System.Drawing.Point(73, 100)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox43.TabIndex = 117
        '
        'ComboBox42
        '
        Me.ComboBox42.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox42.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Items.AddRange(New Object() {"１", "２", "３", "４", "５", "６", "７", "８", "補助色"})
        Me.ComboBox42.Location = New System.Drawing.Point(73, 77)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox42.TabIndex = 117
        '
        'ComboBox41
        '
        Me.ComboBox41.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox41.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Items.AddRange(New Object() {"１", "２", "３", "４", "５", "６", "７", "８", "補助色"})
        Me.ComboBox41.Location = New System.Drawing.Point(73, 54)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox41.TabIndex = 117
        '
        'ComboBox40
        '
        Me.ComboBox40.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox40.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Items.AddRange(New Object() {"１", "２", "３", "４", "５", "６", "７", "８", "補助色"})
        Me.ComboBox40.Location = New System.Drawing.Point(73, 31)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox40.TabIndex = 117
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(15, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "基準線"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(12, 102)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(55, 16)
        Me.Label16.TabIndex = 71
        Me.Label16.Text = "FLマーク"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(87, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "線色"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(162, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "線種"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(12, 79)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(55, 16)
        Me.Label41.TabIndex = 57
        Me.Label41.Text = "構造線"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(55, 16)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "躯体線"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.White
        Me.Frame2.Controls.Add(Me.Combo2)
        Me.Frame2.Controls.Add(Me.Combo3)
        Me.Frame2.Controls.Add(Me.Label18)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(30, 342)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(146, 69)
        Me.Frame2.TabIndex = 47
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "作図オプション"
        '
        'Combo2
        '
        Me.Combo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.Items.AddRange(New Object() {" 1 , 1", "-1 , 1", "-1 ,-1", " 1 ,-1"})
        Me.Combo2.Location = New System.Drawing.Point(84, 18)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2.Size = New System.Drawing.Size(54, 20)
        Me.Combo2.TabIndex = 51
        '
        'Combo3
        '
        Me.Combo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Combo3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3.Items.AddRange(New Object() {"-180", "- 90", "    0", "  90", " 180"})
        Me.Combo3.Location = New System.Drawing.Point(84, 40)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3.Size = New System.Drawing.Size(54, 20)
        Me.Combo3.TabIndex = 48
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(10, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(68, 15)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "倍　　　率"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(10, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(68, 14)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "回転角度"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Check1_7
        '
        Me._Check1_7.BackColor = System.Drawing.Color.White
        Me._Check1_7.Checked = True
        Me._Check1_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_7, CType(7, Short))
        Me._Check1_7.Location = New System.Drawing.Point(114, 105)
        Me._Check1_7.Name = "_Check1_7"
        Me._Check1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_7.Size = New System.Drawing.Size(16, 16)
        Me._Check1_7.TabIndex = 23
        Me._Check1_7.UseVisualStyleBackColor = False
        '
        '_Check1_6
        '
        Me._Check1_6.BackColor = System.Drawing.Color.White
        Me._Check1_6.Checked = True
        Me._Check1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_6, CType(6, Short))
        Me._Check1_6.Location = New System.Drawing.Point(171, 279)
        Me._Check1_6.Name = "_Check1_6"
        Me._Check1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_6.Size = New System.Drawing.Size(16, 16)
        Me._Check1_6.TabIndex = 22
        Me._Check1_6.UseVisualStyleBackColor = False
        '
        '_Check1_5
        '
        Me._Check1_5.BackColor = System.Drawing.Color.White
        Me._Check1_5.Checked = True
        Me._Check1_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_5, CType(5, Short))
        Me._Check1_5.Location = New System.Drawing.Point(171, 189)
        Me._Check1_5.Name = "_Check1_5"
        Me._Check1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_5.Size = New System.Drawing.Size(16, 16)
        Me._Check1_5.TabIndex = 21
        Me._Check1_5.UseVisualStyleBackColor = False
        '
        '_Check1_4
        '
        Me._Check1_4.BackColor = System.Drawing.Color.White
        Me._Check1_4.Checked = True
        Me._Check1_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_4, CType(4, Short))
        Me._Check1_4.Location = New System.Drawing.Point(365, 381)
        Me._Check1_4.Name = "_Check1_4"
        Me._Check1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_4.Size = New System.Drawing.Size(16, 16)
        Me._Check1_4.TabIndex = 20
        Me._Check1_4.UseVisualStyleBackColor = False
        '
        '_Check1_3
        '
        Me._Check1_3.BackColor = System.Drawing.Color.White
        Me._Check1_3.Checked = True
        Me._Check1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_3, CType(3, Short))
        Me._Check1_3.Location = New System.Drawing.Point(198, 375)
        Me._Check1_3.Name = "_Check1_3"
        Me._Check1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_3.Size = New System.Drawing.Size(16, 16)
        Me._Check1_3.TabIndex = 19
        Me._Check1_3.UseVisualStyleBackColor = False
        '
        '_Check1_2
        '
        Me._Check1_2.BackColor = System.Drawing.Color.White
        Me._Check1_2.Checked = True
        Me._Check1_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_2, CType(2, Short))
        Me._Check1_2.Location = New System.Drawing.Point(273, 374)
        Me._Check1_2.Name = "_Check1_2"
        Me._Check1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_2.Size = New System.Drawing.Size(16, 16)
        Me._Check1_2.TabIndex = 18
        Me._Check1_2.UseVisualStyleBackColor = False
        '
        '_Check1_0
        '
        Me._Check1_0.BackColor = System.Drawing.Color.White
        Me._Check1_0.Checked = True
        Me._Check1_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.SetIndex(Me._Check1_0, CType(0, Short))
        Me._Check1_0.Location = New System.Drawing.Point(269, 15)
        Me._Check1_0.Name = "_Check1_0"
        Me._Check1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_0.Size = New System.Drawing.Size(16, 16)
        Me._Check1_0.TabIndex = 16
        Me._Check1_0.UseVisualStyleBackColor = False
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(376, 241)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(61, 18)
        Me.Label39.TabIndex = 113
        Me.Label39.Text = "寸法線８"
        Me.Label39.Visible = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(179, 324)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(76, 12)
        Me.Label38.TabIndex = 112
        Me.Label38.Text = "寸法線７寸法線１"
        Me.Label38.Visible = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(633, 123)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(85, 19)
        Me.Label36.TabIndex = 94
        Me.Label36.Text = "（下階ＦＬ表記）"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(512, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(16, 55)
        Me.Label35.TabIndex = 91
        Me.Label35.Text = "寸法線６"
        Me.Label35.Visible = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(198, 30)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(16, 64)
        Me.Label34.TabIndex = 90
        Me.Label34.Text = "寸法線５"
        Me.Label34.Visible = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(153, 33)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(16, 58)
        Me.Label33.TabIndex = 89
        Me.Label33.Text = "寸法線４"
        Me.Label33.Visible = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(39, 156)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(16, 67)
        Me.Label32.TabIndex = 88
        Me.Label32.Text = "寸法線３"
        Me.Label32.Visible = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(190, 423)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(73, 16)
        Me.Label31.TabIndex = 87
        Me.Label31.Text = "寸法線２"
        Me.Label31.Visible = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(189, 403)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(76, 12)
        Me.Label30.TabIndex = 86
        Me.Label30.Text = "寸法線１"
        Me.Label30.Visible = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(416, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(70, 16)
        Me.Label29.TabIndex = 85
        Me.Label29.Text = "寸法線０"
        Me.Label29.Visible = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(327, 249)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(13, 16)
        Me.Label28.TabIndex = 84
        Me.Label28.Text = "3"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label28.Visible = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(273, 252)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 83
        Me.Label27.Text = "2"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label27.Visible = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(332, 123)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(19, 13)
        Me.Label26.TabIndex = 82
        Me.Label26.Text = "1"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(276, 123)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(16, 16)
        Me.Label25.TabIndex = 81
        Me.Label25.Text = "0"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label25.Visible = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(400, 153)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(19, 19)
        Me.Label24.TabIndex = 80
        Me.Label24.Text = "5"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label24.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(318, 150)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(22, 22)
        Me.Label23.TabIndex = 79
        Me.Label23.Text = "4"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(467, 117)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(16, 19)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label22.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(403, 120)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(22, 19)
        Me.Label21.TabIndex = 77
        Me.Label21.Text = "2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(246, 156)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(22, 19)
        Me.Label20.TabIndex = 76
        Me.Label20.Text = "1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(102, 159)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(22, 16)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "0"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label19.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(541, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(55, 16)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "FLマーク"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(21, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "梁底レベル"
        '
        'haridan1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(756, 532)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Command5)
        Me.Controls.Add(Me._Check1_22)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me._Check1_18)
        Me.Controls.Add(Me._Check1_17)
        Me.Controls.Add(Me._Check1_11)
        Me.Controls.Add(Me._Check1_10)
        Me.Controls.Add(Me._Check1_9)
        Me.Controls.Add(Me._Check1_8)
        Me.Controls.Add(Me._Check1_1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label7)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(267, 266)
        Me.MaximizeBox = False
        Me.Name = "haridan1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "梁断面作図 ver 1.4.0.0"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.Check1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
