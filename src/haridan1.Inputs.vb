' Holds the input logic of the haridan1 form. On load it copies dimension and colour settings from
' Working_Array into Sunpou and the colour tables, and builds the Textbox array so each box number
' maps to one slot. It then reads jwc_temp.txt through CL, and closes the program if that read
' fails. While the user types, one shared TextChanged handler keeps the derived boxes in step with
' the boxes they depend on. Before output, Input_Check takes a snapshot of this form into strState
' and validates it together with haridan2's snapshot in strHaridan_2_State.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class haridan1
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents Check1 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
#End Region

	''' <summary>
	''' Copies the line, leader, text and dot settings from JwwSunpoState into Working_Array, and
	''' always sets the line number to 1.
	''' </summary>
	Private Sub GetSunpoState()
		With Working_Array.JwwSunpo
			Working_Array.udtSunpoColorNo = .JwwSunpoState.intSENColor
			Working_Array.udtSunpoColorHikidashiNo = .JwwSunpoState.intHIKIDASHIColor
			Working_Array.udtSunpoCnName = .JwwSunpoState.intMOJINO
			Working_Array.udtSunpoLineNo = 1
			Working_Array.udtDotColor = .JwwSunpoState.intTENColor
		End With
	End Sub

	''' <summary>
	''' Binds each designer box to the Textbox slot of the same number, so index i in strState and
	''' Input_Check refers to TextBox i. The array must already hold index 26, which the ReDim in
	''' the Load handler provides.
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
		Textbox(19) = TextBox19
		Textbox(20) = TextBox20
		Textbox(21) = TextBox21
		Textbox(22) = TextBox22
		Textbox(23) = TextBox23
		Textbox(24) = TextBox24
		Textbox(25) = TextBox25
		Textbox(26) = TextBox26
	End Sub

	Private Sub haridan1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Short
		Dim strColor() As String

		'π値取得
		dblPai = 3.14159265358979

		'sc,tc,g,before,2kai,
		'-sc,tc,g,before,2kai,
		'-sc,-tc,g,before,2kai,
		'sc,-tc,g,before,2kai,

		strMojiStr(0) = "100 0"
		' With index 0, the four entries are space-separated pairs that each hold one 100 or -100
		' and one 0, covering all four sign and axis combinations.
		strMojiStr(1) = "0 100"
		strMojiStr(2) = "-100 0"
		strMojiStr(3) = "0 -100"

		'文字斜め線の長さ
		dblHanare = 50
		blnError = False
		Working_Array.blnCheckState = True
		Working_Array.blnCheckState = False
		If Working_Array.blnCheckState = True Then
			Working_Array.strFoldName = "d:\jww\test\haridan\"
			Working_Array.strOutPutFoldName = "D:\Lorrevik\Desktop\"
			Working_Array.strFileName = "D:\Lorrevik\Desktop\"
		Else
			' The later assignment leaves blnCheckState False, so this branch runs and CL.Read is
			' given the bare name jwc_temp.txt.
			Working_Array.strFoldName = ""
			Working_Array.strOutPutFoldName = ""
			Working_Array.strFileName = ""
		End If

		If Working_Array.JwwSunpo.GetSunpo Then
		End If

		' Runs whether or not GetSunpo returned True, so it copies whatever JwwSunpoState holds at
		' that moment.
		Call GetSunpoState()
		With Working_Array.JwwSunpo
			Sunpou.TSUKIDASHI = .JwwSunpoState.dblTSUKIDASHI
			Sunpou.TENColor = .JwwSunpoState.intTENColor
			Sunpou.MOJINO = .JwwSunpoState.intMOJINO
			Sunpou.ShowComma = .JwwSunpoState.intShowComma
			Sunpou.HANARE = .JwwSunpoState.dblHANARE
			Sunpou.HIKIDASHIColor = .JwwSunpoState.intHIKIDASHIColor
			Sunpou.SENColor = .JwwSunpoState.intSENColor
			Sunpou.Font = .JwwSunpoState.Font
		End With

		' ColorName must return at least three numeric strings, read as red, green and blue; CInt
		' throws on non-numeric text, and FromArgb throws unless each value is 0 to 255. For
		' example {"255","0","0"} gives pure red. strColor01 to strColor09 fill ColorType(1) to
		' ColorType(9), and strColor00 becomes the background.
		If Working_Array.JwwColor.GetColor Then
			blnColorChangeMode = True
			With Working_Array.JwwColor
				strColor = ColorName(.JwwColorType.strColor01)
				Working_Array.ColorType(1) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor02)
				Working_Array.ColorType(2) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor03)
				Working_Array.ColorType(3) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor04)
				Working_Array.ColorType(4) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor05)
				Working_Array.ColorType(5) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor06)
				Working_Array.ColorType(6) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor07)
				Working_Array.ColorType(7) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor08)
				Working_Array.ColorType(8) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor09)
				Working_Array.ColorType(9) = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
				strColor = ColorName(.JwwColorType.strColor00)
				Working_Array.BackColorType = System.Drawing.Color.FromArgb(CInt(strColor(0)), CInt(strColor(1)), CInt(strColor(2)))
			End With
		Else
			blnColorChangeMode = False
		End If

		' UBound is the highest index in the control array, so every Check1 box is hidden.
		For i = 0 To Check1.UBound
			Check1(i).Visible = False
		Next i

		ReDim Textbox(26)
		Call SetTextbox()

		Call Data_Read()
		Call SetTextbox()
		' Turns the input method editor off on all 27 boxes so typed digits go straight into the
		' box.
		For i = 0 To 26
			Textbox(i).ImeMode = System.Windows.Forms.ImeMode.Disable
		Next i

		' A failed read ends the application, and the rest of the set-up is skipped.
		If CL.Read(Working_Array.strFoldName & "jwc_temp.txt") = False Then
			Application.Exit()
		Else

			' Val gives 0 for a blank or non-numeric value, which selects the free-size label.
			' Otherwise the list index is one less than the number, so gcn "3" selects item 2.
			If Val(CL.gcn) = 0 Then
				Label37.Text = "【任意サイズ】"
			Else
				Label37.Text = "【文字種 " & CStr(CL.gcn) & "】"
				Combo1.SelectedIndex = CInt(CL.gcn) - 1
			End If

			' The sample values and combo choices are applied only when blnCheckState is True.
			If Working_Array.blnCheckState = True Then
				Call Syoki_Settei_1()
				Call Syoki_Settei_2()
				Call haridan2.Syoki_Settei()
			End If
		End If

	End Sub

	''' <summary>
	''' Closing this form disposes haridan2 and ends the whole program.
	''' </summary>
	Private Sub haridan1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		haridan2.Dispose()
		Application.Exit()
	End Sub

	''' <summary>
	''' The sender's Name chooses the rule. Setting a derived box raises this handler again for that
	''' box, and that chain stops once an assignment leaves the text unchanged.
	''' </summary>
	Private Sub TextBox0_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
	TextBox22.TextChanged, TextBox24.TextChanged, TextBox25.TextChanged, TextBox21.TextChanged, TextBox23.TextChanged, TextBox20.TextChanged, TextBox12.TextChanged, TextBox15.TextChanged, TextBox14.TextChanged, TextBox16.TextChanged, TextBox17.TextChanged, TextBox18.TextChanged, TextBox19.TextChanged, TextBox13.TextChanged, TextBox26.TextChanged, TextBox5.TextChanged, TextBox6.TextChanged, TextBox7.TextChanged, TextBox8.TextChanged, TextBox9.TextChanged, TextBox10.TextChanged, TextBox11.TextChanged, TextBox4.TextChanged, TextBox3.TextChanged, TextBox2.TextChanged, TextBox0.TextChanged, TextBox1.TextChanged
		Dim i As Double
		Select Case CType(sender, TextBox).Name
			Case "TextBox2", "TextBox3", "TextBox4"
				' Box 18 is the sum of boxes 2 to 4, e.g. 300+20+20 = 340. Box 21 then takes what
				' remains after boxes 22 to 25: 340-(10+180+10+70) = 70.
				TextBox18.Text = CStr(Val(TextBox2.Text) + Val(TextBox3.Text) + Val(TextBox4.Text))
				TextBox13.Text = TextBox2.Text
				TextBox21.Text = CStr(Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text) + Val(TextBox25.Text)))
				TextBox25.Text = CStr(Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text) + Val(TextBox21.Text)))
			Case "TextBox5", "TextBox6"
				' Writing box 17 re-enters the handler under its case below, so box 15 is
				' recalculated as well.
				TextBox17.Text = CStr(Val(TextBox5.Text) + Val(TextBox6.Text))
				TextBox19.Text = TextBox5.Text
			Case "TextBox7", "TextBox14", "TextBox17", "TextBox26"
				' Box 15 = box 14 - box 7 - box 5 - the larger of boxes 6 and 26. For example
				' 3500-200-1000-max(20,10) = 2280.
				If Val(TextBox6.Text) >= Val(TextBox26.Text) Then
					i = Val(TextBox6.Text)
				Else
					i = Val(TextBox26.Text)
				End If
				TextBox15.Text = CStr(Val(TextBox14.Text) - Val(TextBox7.Text) - Val(TextBox5.Text) - i)
			Case "TextBox20"
				' A lower floor of 0 clears the storey height, so box 15 measures down from box 16's FL.
				If Val(TextBox20.Text) = 0 Then
					' Val reads only a leading number, so "1FL" gives 1 and keeps box 14, while a
					' blank or "GL" gives 0 and empties it. Box 15 then recomputes with box 14 as
					' 0.
					TextBox14.Text = ""
				End If
			' An edit to these boxes updates no other box.
			Case "TextBox12", "TextBox13", "TextBox15", "TextBox16"
			Case "TextBox21", "TextBox22", "TextBox23", "TextBox24", "TextBox25"
				' A non-zero box 23 keeps boxes 21 to 25 summing to box 18, with box 21 or box 25
				' taking up the difference. A zero box 23 resets the other four to "0".
				If Val(TextBox23.Text) <> 0 Then
					Select Case CType(sender, TextBox).Name
						Case "TextBox21"
							TextBox25.Text = CStr(Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text) + Val(TextBox21.Text)))
						Case "TextBox22"
							TextBox21.Text = CStr(Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text) + Val(TextBox25.Text)))
						Case "TextBox23"
							' The remainder is split evenly: (340-(10+180+10))/2 = 70 each for
							' boxes 21 and 25.
							TextBox21.Text = CStr((Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text))) / 2)
							TextBox25.Text = CStr((Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text))) / 2)
						Case "TextBox24"
							TextBox25.Text = CStr(Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text) + Val(TextBox21.Text)))
						Case "TextBox25"
							TextBox21.Text = CStr(Val(TextBox18.Text) - (Val(TextBox22.Text) + Val(TextBox23.Text) + Val(TextBox24.Text) + Val(TextBox25.Text)))
					End Select
				Else
					TextBox21.Text = "0"
					TextBox22.Text = "0"
					TextBox24.Text = "0"
					TextBox25.Text = "0"
				End If
		End Select
	End Sub

	''' <summary>
	''' Each assignment raises TextChanged, so derived boxes are recalculated while this list runs
	''' and may end with computed values rather than the literals given here.
	''' </summary>
	Public Sub Syoki_Settei_1()
		TextBox0.Text = "200"
		TextBox1.Text = "200"
		TextBox2.Text = "300"
		TextBox3.Text = "20"
		TextBox4.Text = "20"
		TextBox5.Text = "1000"
		TextBox6.Text = "20"
		TextBox7.Text = "200"
		TextBox8.Text = "150"
		TextBox9.Text = "180"
		TextBox10.Text = "70"
		TextBox11.Text = "180"
		TextBox12.Text = "G14"
		TextBox13.Text = "300"
		TextBox14.Text = "3500"
		TextBox15.Text = "2580"
		TextBox16.Text = "2FL"
		TextBox17.Text = "1020"
		TextBox18.Text = "340"
		TextBox19.Text = "1000"
		TextBox20.Text = "1FL"
		TextBox21.Text = "70"
		TextBox22.Text = "10"
		TextBox23.Text = "180"
		TextBox24.Text = "10"
		TextBox25.Text = "70"
		TextBox26.Text = "10"
	End Sub

	''' <summary>
	''' Sets the default choices of the four paired combo boxes, and shows the form before and after
	''' doing so.
	''' </summary>
	Public Sub Syoki_Settei_2()
		Me.Show()

		ComboBox40.SelectedIndex = 1
		ComboBox50.SelectedIndex = 4

		ComboBox41.SelectedIndex = 3
		ComboBox51.SelectedIndex = 0

		ComboBox42.SelectedIndex = 3
		ComboBox52.SelectedIndex = 1

		ComboBox43.SelectedIndex = 1
		ComboBox53.SelectedIndex = 0

		Me.Show()
	End Sub

	''' <summary>
	''' Snapshots haridan2 boxes 0 to 18 into row 0. Input_Check reads this array but does not
	''' refresh it, so this method must run before Input_Check for the haridan2 checks to see
	''' current values.
	''' </summary>
	Public Sub GetState_Haridan2()

		With haridan2
			strHaridan_2_State(0, 0) = .TextBox0.Text
			strHaridan_2_State(0, 1) = .TextBox1.Text
			strHaridan_2_State(0, 2) = .TextBox2.Text
			strHaridan_2_State(0, 3) = .TextBox3.Text
			strHaridan_2_State(0, 4) = .TextBox4.Text
			strHaridan_2_State(0, 5) = .TextBox5.Text
			strHaridan_2_State(0, 6) = .TextBox6.Text
			strHaridan_2_State(0, 7) = .TextBox7.Text
			strHaridan_2_State(0, 8) = .TextBox8.Text
			strHaridan_2_State(0, 9) = .TextBox9.Text
			strHaridan_2_State(0, 10) = .TextBox10.Text
			strHaridan_2_State(0, 11) = .TextBox11.Text
			strHaridan_2_State(0, 12) = .TextBox12.Text
			strHaridan_2_State(0, 13) = .TextBox13.Text
			strHaridan_2_State(0, 14) = .TextBox14.Text
			strHaridan_2_State(0, 15) = .TextBox15.Text
			strHaridan_2_State(0, 16) = .TextBox16.Text
			strHaridan_2_State(0, 17) = .TextBox17.Text
			strHaridan_2_State(0, 18) = .TextBox18.Text
		End With
	End Sub

	''' <summary>
	''' Row 0 is indexed by box number, matching Textbox(i), so a failed check can focus the box it
	''' came from.
	''' </summary>
	Public Sub GetState()
		With Me
			strState(0, 0) = .TextBox0.Text
			strState(0, 1) = .TextBox1.Text
			strState(0, 2) = .TextBox2.Text
			strState(0, 3) = .TextBox3.Text
			strState(0, 4) = .TextBox4.Text
			strState(0, 5) = .TextBox5.Text
			strState(0, 6) = .TextBox6.Text
			strState(0, 7) = .TextBox7.Text
			strState(0, 8) = .TextBox8.Text
			strState(0, 9) = .TextBox9.Text
			strState(0, 10) = .TextBox10.Text
			strState(0, 11) = .TextBox11.Text
			strState(0, 12) = .TextBox12.Text
			strState(0, 13) = .TextBox13.Text
			strState(0, 14) = .TextBox14.Text
			strState(0, 15) = .TextBox15.Text
			strState(0, 16) = .TextBox16.Text
			strState(0, 17) = .TextBox17.Text
			strState(0, 18) = .TextBox18.Text
			strState(0, 19) = .TextBox19.Text
			strState(0, 20) = .TextBox20.Text
			strState(0, 21) = .TextBox21.Text
			strState(0, 22) = .TextBox22.Text
			strState(0, 23) = .TextBox23.Text
			strState(0, 24) = .TextBox24.Text
			strState(0, 25) = .TextBox25.Text
			strState(0, 26) = .TextBox26.Text
		End With
	End Sub

	''' <summary>
	''' Returns True only if every check passes. blnError is set True at the start and is cleared
	''' only on success or when the user accepts the width warning.
	''' </summary>
	Public Function Input_Check() As Boolean
		Dim i As Short
		Dim j As Short
		Dim intSa As Short

		Call GetState()
		blnError = True

		For i = 0 To UBound(strMoji)
			Select Case i
				'0,1,3,4,6,7,10,26
				Case 0, 1, 3, 4, 6, 7, 10, 26
					If Val(strState(0, i)) < 0 Then
						MsgBox("不正な値です。", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Me.Text)
						Textbox(i).Focus()
						Input_Check = False
						Exit Function
					End If
				' Boxes 12 and 16 hold text labels such as "G14" and "2FL", so they are checked
				' only for being non-empty.
				Case 12, 16
					If strState(0, i) = "" Then
						MsgBox("省略できません。", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Me.Text)
						Textbox(i).Focus()
						Input_Check = False
						Exit Function
					End If
				Case 14, 15
					' For slots 14 and 15 the value comes from haridan2, and the focus moves to
					' that form's box.
					If Val(strHaridan_2_State(0, i)) <= 0 Then
						MsgBox("不正な値です。", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Me.Text)
						haridan2.Show()
						haridan2.Textbox(i).Focus()
						Input_Check = False
						Exit Function
					End If
				Case 20
				Case 21, 22, 23, 24, 25
				' Every other slot must be above 0, so a blank, zero or non-numeric entry fails.
				Case Else
					If Val(strState(0, i)) <= 0 Then
						MsgBox("不正な値です。", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Me.Text)
						Textbox(i).Focus()
						Input_Check = False
						Exit Function
					End If
			End Select
		Next
		'値チェック
		For i = 0 To 15
			' Every haridan2 box from 0 to 15 must be above 0.
			If Val(strHaridan_2_State(0, i)) <= 0 Then
				MsgBox("不正な値です。", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Me.Text)
				haridan2.Show()
				haridan2.Textbox(i).Focus()
				Input_Check = False
				Exit Function
			End If
		Next i

		'段差パンチング処理
		If Math.Abs(CDbl(strState(0, 9))) > Math.Abs(CDbl(strState(0, 11))) Then
			' intSa is the larger absolute value of boxes 9 and 11. CDbl throws on non-numeric
			' text, and storing into a Short rounds the value, so 180 and 180 give 180.
			intSa = Math.Abs(Val(strState(0, 9)))
		Else
			intSa = Math.Abs(Val(strState(0, 11)))
		End If

		'段差パンチング処理があるの場合のチェック
		If Math.Abs(intSa) <> 0 Then
			' When a step exists and box 0 is positive, box 1 must be at least twice the step.
			' With 200 and 180, 200 < 360, so the user is asked whether to continue.
			If (Val(strState(0, 1)) < (intSa * 2)) And Val(strState(0, 0)) > 0 Then
				j = MsgBox("段差スラブ巾が不足しています。続けますか？。", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, Me.Text)
				' Yes keeps going with blnError cleared. No returns False and puts the cursor back
				' in box 1.
				If j = MsgBoxResult.Yes Then
					blnError = False
				Else
					TextBox1.Focus()
					blnError = True
					Input_Check = False
					Exit Function
				End If
			Else
				blnError = False
			End If
		End If

		' Box 8 must not be below box 10 (defaults 150 and 70 pass). Box 10 may be blank, which Val
		' reads as 0. Unlike Val, CDbl throws on text that is not numeric.
		If CDbl(strState(0, 8)) - Val(strState(0, 10)) < 0 Then
			MsgBox("【左側床レベル≦右側床レベル】が作成条件です。反転で処理してください。", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Me.Text)
			TextBox8.Focus()
			blnError = True
			Input_Check = False
		Else
			' This is the only path that returns True, since every earlier failure has already
			' left with False.
			blnError = False
			Input_Check = True
		End If

	End Function
End Class
