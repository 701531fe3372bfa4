' Mirrors and rotates points held in two-column arrays (column 0 X, column 1 Y) about the base
' point (CL.Kiten_X, CL.Kiten_Y), as chosen on the form. Combo2 picks the mirror mode and Combo3
' gives a rotation angle in degrees. Text anchors get extra shifts from string width or character
' height. Write_Data_Set_Sen appends a line record as text to Write_Data_Sen.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class haridan1
    Inherits System.Windows.Forms.Form
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3 As System.Windows.Forms.ComboBox
	''' <summary>
	''' Reflects a Y value about CL.Kiten_Y, giving 2*Kiten_Y - y; e.g. Kiten_Y 10 and y 13 give 7.
	''' </summary>
	Public Function dblX_Hanten(ByVal dblTaisyoten_Y As Double) As Double
		
		dblX_Hanten = CL.Kiten_Y - (dblTaisyoten_Y - CL.Kiten_Y)
	End Function
	Function dblY_Hanten(ByVal dblTaisyoten_X As Double) As Double
		
		dblY_Hanten = CL.Kiten_X - (dblTaisyoten_X - CL.Kiten_X)
	End Function
	
	
	''' <summary>
	''' Rotates only row 0, by the angle Val parses from Combo3's selected item text, converted to
	''' radians with dblPai/180; 90 degrees maps offset (1,0) to about (0,1).
	''' </summary>
	Public Function Afaine_Calc(ByRef dblTarget(,) As Double, ByVal intCount As Short) As Boolean
		
		Dim dblY_haku As Double
		Dim dblX_haku As Double
		
		' Both offsets are taken before row 0 is overwritten, so the Y update still uses the
		' original X offset.
		dblX_haku = dblTarget(0, 0) - CL.Kiten_X
		dblY_haku = dblTarget(0, 1) - CL.Kiten_Y
		
		dblTarget(0, 0) = (Math.Cos(Val(Microsoft.VisualBasic.Compatibility.VB6.GetItemString(Combo3, Combo3.SelectedIndex)) * dblPai / 180) * dblX_haku - Math.Sin(Val(Microsoft.VisualBasic.Compatibility.VB6.GetItemString(Combo3, Combo3.SelectedIndex)) * dblPai / 180) * dblY_haku) + CL.Kiten_X
		dblTarget(0, 1) = (Math.Sin(Val(Microsoft.VisualBasic.Compatibility.VB6.GetItemString(Combo3, Combo3.SelectedIndex)) * dblPai / 180) * dblX_haku + Math.Cos(Val(Microsoft.VisualBasic.Compatibility.VB6.GetItemString(Combo3, Combo3.SelectedIndex)) * dblPai / 180) * dblY_haku) + CL.Kiten_Y
		
		Afaine_Calc = True
	End Function
	
	Public Function Hanten_Calc(ByRef Taisyoten(,) As Double, ByVal intCount As Short) As Boolean
		
		' Index 1 mirrors X, 2 mirrors both, 3 mirrors Y; -1 and 0 leave the point as it is.
		Select Case Combo2.SelectedIndex
			Case -1, 0
				'処理なし
			Case 1
				Taisyoten(intCount, 0) = dblY_Hanten(Taisyoten(intCount, 0))
			Case 2
				Taisyoten(intCount, 0) = dblY_Hanten(Taisyoten(intCount, 0))
				Taisyoten(intCount, 1) = dblX_Hanten(Taisyoten(intCount, 1))
			Case 3
				Taisyoten(intCount, 1) = dblX_Hanten(Taisyoten(intCount, 1))
		End Select
		
	End Function
	Public Function Hanten_Moji_Calc(ByRef Taisyoten(,) As Double, ByVal intCount As Short) As Boolean
		Dim intMojiSyu As Short
		' Selects the character kind that indexes the width and height terms below.
		Select Case intCount
			Case 12, 13, 15, 16
				intMojiSyu = CL.gcn
			Case Else
				intMojiSyu = Sunpou.MOJINO
		End Select
		
		Select Case Combo2.SelectedIndex
			Case -1, 0
				'処理なし
			Case 1
				' Directions 0 and 2 pull the mirrored X back by the string width; other
				' directions add character height times CL.hs(CL.glg + 1).
				Select Case bytMoji_Houkou(intCount)
					Case 0, 2
						Taisyoten(intCount, 0) = dblY_Hanten(Taisyoten(intCount, 0)) - Mojiretsu_Haba_Calc(strMoji(intCount), intMojiSyu)
					Case Else
						Taisyoten(intCount, 0) = dblY_Hanten(Taisyoten(intCount, 0)) + CL.hch(intMojiSyu) * CL.hs(CL.glg + 1)
				End Select
			Case 2
				Select Case bytMoji_Houkou(intCount)
					Case 0, 2
						Taisyoten(intCount, 0) = dblY_Hanten(Taisyoten(intCount, 0))
						Taisyoten(intCount, 1) = dblX_Hanten(Taisyoten(intCount, 1))
					Case Else
						Taisyoten(intCount, 0) = dblY_Hanten(Taisyoten(intCount, 0))
						Taisyoten(intCount, 1) = dblX_Hanten(Taisyoten(intCount, 1))
				End Select
			Case 3
				Select Case bytMoji_Houkou(intCount)
					Case 0, 2
						Taisyoten(intCount, 0) = Taisyoten(intCount, 0) + Mojiretsu_Haba_Calc(strMoji(intCount), intMojiSyu)
					Case Else
						' Rows 6 and 10 shift left by character height, others right by
						' Sunpou.HANARE, both scaled by CL.hs(CL.glg + 1).
						Select Case intCount
							Case 6, 10
								Taisyoten(intCount, 0) = Taisyoten(intCount, 0) - CL.hch(intMojiSyu) * CL.hs(CL.glg + 1)
							Case Else
								Taisyoten(intCount, 0) = Taisyoten(intCount, 0) + (Sunpou.HANARE * CL.hs(CL.glg + 1))
						End Select
				End Select
				Taisyoten(intCount, 1) = dblX_Hanten(Taisyoten(intCount, 1))
		End Select
	End Function
	Public Function Kaiten_Calc(ByRef Taisyoten(,) As Double, ByVal intCount As Short) As Boolean
		Dim youso(0, 1) As Double
		Select Case Combo3.SelectedIndex
			Case -1, 2
				'処理なし
			Case Else
				' The row is copied into row 0 of a scratch array because Afaine_Calc rotates only
				' row 0.
				youso(0, 0) = Taisyoten(intCount, 0)
				youso(0, 1) = Taisyoten(intCount, 1)
				Afaine_Calc(youso, intCount)
				Taisyoten(intCount, 0) = youso(0, 0)
				Taisyoten(intCount, 1) = youso(0, 1)
		End Select
	End Function
	
	''' <summary>
	''' Color and type are ByRef, so the caller's values change: -1 becomes CL.glc or CL.glt, and
	''' any other value is incremented, e.g. 0 becomes 1.
	''' </summary>
	Public Function Write_Data_Set_Sen(ByRef youso As Double(,), ByRef intStart As Short, ByRef intEnd As Short, ByRef intSen_Color As Short, ByRef intSen_Type As Short, ByRef intType_A As Short) As String
		If intSen_Color = -1 Then
			intSen_Color = CL.glc
		Else
			intSen_Color = intSen_Color + 1
		End If
		If intSen_Type = -1 Then
			intSen_Type = CL.glt
		Else
			intSen_Type = intSen_Type + 1
		End If
		
		
		With Write_Data_Sen
			.Append("lg")
			.Append(CStr(CL.glg))
			.Append(vbCrLf)
			.Append("ly")
			.Append(CStr(CL.gly))
			.Append(vbCrLf)
			.Append("lt")
			.Append(CStr(intSen_Type))
			.Append(vbCrLf)
			.Append("lc")
			.Append(CStr(intSen_Color))
			.Append(vbCrLf)
			' Type 1 adds a z3 line before the coordinates.
			If intType_A = 1 Then
				.Append("z3")
				.Append(vbCrLf)
				.Append(CStr(youso(intStart, 0)))
				.Append(" ")
				.Append(CStr(youso(intStart, 1)))
				.Append(" ")
				.Append(CStr(youso(intEnd, 0)))
				.Append(" ")
				.Append(CStr(youso(intEnd, 1)))
				.Append(vbCrLf)
			Else
				.Append(CStr(youso(intStart, 0)))
				.Append(" ")
				.Append(CStr(youso(intStart, 1)))
				.Append(" ")
				.Append(CStr(youso(intEnd, 0)))
				.Append(" ")
				.Append(CStr(youso(intEnd, 1)))
				.Append(vbCrLf)
			End If
		End With
		
	End Function
End Class
